' Models K070 records in memory as a parent table, nine child tables and a flattened view.
' K070Table holds the fifteen K070 columns. When it is built for a document, it also creates its
' child tables and links each one to it by parent PKEY and child REFPKEY. K070Row reads and writes
' those columns and reaches its child rows through REFPKEY indexes, appending missing child rows
' on demand with a new GUID key and the parent's PKEY. K070View merges the K070 columns with seven
' columns each from AZUOSLLAND1, AZUOSLLAND2, AZUOSLLAND3 and BLAND, and wraps its rows in
' K070RowView. Two shared helpers on K070Row parse delimited per-key lists and test a date against
' the bounds found for one key.
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections
Imports ObroFen.Common
Imports Lib04.Convert
Namespace BaseTypes.P6.K070


''' <summary>
''' A ModelView with 43 columns: the 15 K070 columns, then seven columns from each of AZUOSLLAND1,
''' AZUOSLLAND2, AZUOSLLAND3 and BLAND, each named with its source table as a prefix so the equal
''' column names of the four reference tables stay distinct. The other five child tables that
''' K070Table creates contribute no view columns. Rows of this view are K070RowView objects, whose
''' typed properties reach their values through the column properties declared here.
''' </summary>
Public Class K070View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' The 43 column fields stay Nothing until CreateColumns assigns them. The public column
    ''' properties and every K070RowView accessor go through these fields, so any read or write on a
    ''' row view depends on CreateColumns having run first.
    ''' </summary>
    Protected _K070_ABKDATUMColumn As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' ANMDATVRHENTF and PRÜFNOTANMDAT are Integer columns here, in K070Table and in K070RowView,
    ''' while CheckANMDate takes the matching flags as Boolean. A caller that passes stored values
    ''' to that check therefore goes through an Integer-to-Boolean conversion, where any nonzero
    ''' value becomes True.
    ''' </summary>
    Protected _K070_ANMDATVRHENTFColumn As ModelColumn(Of Integer, Integer)
    Protected _K070_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _K070_DATUMÄN1Column As ModelColumn(Of Date, Date)
    Protected _K070_DATUMÄN2Column As ModelColumn(Of Date, Date)
    Protected _K070_DATUMÄN3Column As ModelColumn(Of Date, Date)
    Protected _K070_DATUMZUColumn As ModelColumn(Of Date, Date)
    Protected _K070_LNDKOMBIColumn As ModelColumn(Of String, String)
    Protected _K070_LNDKOMBI2Column As ModelColumn(Of String, String)
    Protected _K070_PKEYColumn As ModelColumn(Of String, String)
    Protected _K070_PRÜFNOTANMDATColumn As ModelColumn(Of Integer, Integer)
    Protected _K070_USERÄN1Column As ModelColumn(Of String, String)
    Protected _K070_USERÄN2Column As ModelColumn(Of String, String)
    Protected _K070_USERÄN3Column As ModelColumn(Of String, String)
    Protected _K070_USERZUColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Each reference-table group mirrors seven of its table's ten columns. PKEY, REFPKEY and IDX
    ''' of those tables get no view column, so no view column carries the key of the child row a
    ''' value came from.
    ''' </summary>
    Protected _AZUOSLLAND1_VALUEColumn As ModelColumn(Of String, String)
    Protected _AZUOSLLAND1_VALUE1Column As ModelColumn(Of String, String)
    Protected _AZUOSLLAND1_VALUE2Column As ModelColumn(Of String, String)
    Protected _AZUOSLLAND1_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _AZUOSLLAND1_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AZUOSLLAND1_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AZUOSLLAND1_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AZUOSLLAND2_VALUEColumn As ModelColumn(Of String, String)
    Protected _AZUOSLLAND2_VALUE1Column As ModelColumn(Of String, String)
    Protected _AZUOSLLAND2_VALUE2Column As ModelColumn(Of String, String)
    Protected _AZUOSLLAND2_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _AZUOSLLAND2_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AZUOSLLAND2_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AZUOSLLAND2_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AZUOSLLAND3_VALUEColumn As ModelColumn(Of String, String)
    Protected _AZUOSLLAND3_VALUE1Column As ModelColumn(Of String, String)
    Protected _AZUOSLLAND3_VALUE2Column As ModelColumn(Of String, String)
    Protected _AZUOSLLAND3_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _AZUOSLLAND3_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AZUOSLLAND3_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AZUOSLLAND3_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BLAND_VALUEColumn As ModelColumn(Of String, String)
    Protected _BLAND_VALUE1Column As ModelColumn(Of String, String)
    Protected _BLAND_VALUE2Column As ModelColumn(Of String, String)
    Protected _BLAND_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _BLAND_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BLAND_VALUEQMODEColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Creates a new K070Table for the document and chains to the table overload. A view made this
    ''' way therefore owns a table that ran the full document constructor, including creation of
    ''' child tables and relations, rather than the bare constructor used by Clone.
    ''' </summary>
    Sub New(ByVal document As K070Document)
        MyClass.New(New K070Table(document))
    End Sub

    ''' <summary>
    ''' Passes the name "K070" and the table to the base. CreateColumns later expects _tables to
    ''' hold a K070Table under the key "K070" and the four reference tables under their own names.
    ''' </summary>
    Sub New(ByVal mt As K070Table)
        MyBase.New("K070", mt)
    End Sub

    ''' <summary>
    ''' This overload and the next build a view of rows reached from a parent row through a
    ''' relation. They differ only in whether the parent arrives as a K070RowView or as a raw
    ''' K070Row, and both hand the fixed name "K070" to the base.
    ''' </summary>
    Sub New(ByVal parentRow As K070RowView, ByVal relation As ModelRelation)
        MyBase.New("K070", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As K070Table.K070Row, ByVal relation As ModelRelation)
        MyBase.New("K070", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Binds every view column to a backing column of one of five tables looked up by name in
    ''' _tables. Assigning those lookups to typed locals throws InvalidCastException at run time if
    ''' a key holds a table of another type. Each ModelColumn receives its prefixed view name, the
    ''' backing column, Nothing, a per-type fourth value (Date.MinValue for dates, 0 for integers,
    ''' Nothing for strings) and an empty filter array.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim K070Tbl As K070Table = Me._tables.Value("K070")
        Dim AZUOSLLAND1Tbl As AZUOSLLAND1Table = Me._tables.Value("AZUOSLLAND1")
        Dim AZUOSLLAND2Tbl As AZUOSLLAND2Table = Me._tables.Value("AZUOSLLAND2")
        Dim AZUOSLLAND3Tbl As AZUOSLLAND3Table = Me._tables.Value("AZUOSLLAND3")
        Dim BLANDTbl As BLANDTable = Me._tables.Value("BLAND")

        ' Each field is assigned just before it is added, so the field, its public property and
        ' the entry in Me.Columns all refer to the same column instance. The K070 block runs in
        ' alphabetical order of column name, which is not the order in which K070Table declares
        ' and adds its own columns.
        _K070_ABKDATUMColumn = New ModelColumn(Of Date, Date)("K070_ABKDATUM", K070Tbl.ABKDATUMColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_ABKDATUMColumn)
        ' The two Integer columns get 0 as their fourth value, where the Date columns get
        ' Date.MinValue and the String columns get Nothing.
        _K070_ANMDATVRHENTFColumn = New ModelColumn(Of Integer, Integer)("K070_ANMDATVRHENTF", K070Tbl.ANMDATVRHENTFColumn, Nothing, 0, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_ANMDATVRHENTFColumn)
        _K070_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K070_BEZEICHNUNG", K070Tbl.BEZEICHNUNGColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_BEZEICHNUNGColumn)
        _K070_DATUMÄN1Column = New ModelColumn(Of Date, Date)("K070_DATUMÄN1", K070Tbl.DATUMÄN1Column, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_DATUMÄN1Column)
        _K070_DATUMÄN2Column = New ModelColumn(Of Date, Date)("K070_DATUMÄN2", K070Tbl.DATUMÄN2Column, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_DATUMÄN2Column)
        _K070_DATUMÄN3Column = New ModelColumn(Of Date, Date)("K070_DATUMÄN3", K070Tbl.DATUMÄN3Column, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_DATUMÄN3Column)
        _K070_DATUMZUColumn = New ModelColumn(Of Date, Date)("K070_DATUMZU", K070Tbl.DATUMZUColumn, Nothing, Date.MinValue, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_DATUMZUColumn)
        _K070_LNDKOMBIColumn = New ModelColumn(Of String, String)("K070_LNDKOMBI", K070Tbl.LNDKOMBIColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_LNDKOMBIColumn)
        _K070_LNDKOMBI2Column = New ModelColumn(Of String, String)("K070_LNDKOMBI2", K070Tbl.LNDKOMBI2Column, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_LNDKOMBI2Column)
        ' This view column is bound to K070Tbl.PKEYColumn, but only that table column carries the
        ' IsPKey flag. The view column itself is created without it.
        _K070_PKEYColumn = New ModelColumn(Of String, String)("K070_PKEY", K070Tbl.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_PKEYColumn)
        _K070_PRÜFNOTANMDATColumn = New ModelColumn(Of Integer, Integer)("K070_PRÜFNOTANMDAT", K070Tbl.PRÜFNOTANMDATColumn, Nothing, 0, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_PRÜFNOTANMDATColumn)
        _K070_USERÄN1Column = New ModelColumn(Of String, String)("K070_USERÄN1", K070Tbl.USERÄN1Column, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_USERÄN1Column)
        _K070_USERÄN2Column = New ModelColumn(Of String, String)("K070_USERÄN2", K070Tbl.USERÄN2Column, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_USERÄN2Column)
        _K070_USERÄN3Column = New ModelColumn(Of String, String)("K070_USERÄN3", K070Tbl.USERÄN3Column, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_USERÄN3Column)
        _K070_USERZUColumn = New ModelColumn(Of String, String)("K070_USERZU", K070Tbl.USERZUColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_K070_USERZUColumn)
        ' The AZUOSLLAND1 block lists VALUE, VALUE1, VALUE2, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM
        ' and VALUEQMODE, and the other three reference blocks repeat that order. A column added
        ' to a reference table shows up in the view only if a field, an entry here, a column
        ' property and a K070RowView property are all added together.
        _AZUOSLLAND1_VALUEColumn = New ModelColumn(Of String, String)("AZUOSLLAND1_VALUE", AZUOSLLAND1Tbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND1_VALUEColumn)
        _AZUOSLLAND1_VALUE1Column = New ModelColumn(Of String, String)("AZUOSLLAND1_VALUE1", AZUOSLLAND1Tbl.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND1_VALUE1Column)
        _AZUOSLLAND1_VALUE2Column = New ModelColumn(Of String, String)("AZUOSLLAND1_VALUE2", AZUOSLLAND1Tbl.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND1_VALUE2Column)
        _AZUOSLLAND1_VALUEDBColumn = New ModelColumn(Of String, String)("AZUOSLLAND1_VALUEDB", AZUOSLLAND1Tbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND1_VALUEDBColumn)
        _AZUOSLLAND1_VALUEFICColumn = New ModelColumn(Of String, String)("AZUOSLLAND1_VALUEFIC", AZUOSLLAND1Tbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND1_VALUEFICColumn)
        _AZUOSLLAND1_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AZUOSLLAND1_VALUEINFOCONDPARAM", AZUOSLLAND1Tbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND1_VALUEINFOCONDPARAMColumn)
        _AZUOSLLAND1_VALUEQMODEColumn = New ModelColumn(Of String, String)("AZUOSLLAND1_VALUEQMODE", AZUOSLLAND1Tbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND1_VALUEQMODEColumn)
        ' Same seven bindings as the AZUOSLLAND1 block, taken from AZUOSLLAND2Tbl. The view names
        ' differ only by the table prefix.
        _AZUOSLLAND2_VALUEColumn = New ModelColumn(Of String, String)("AZUOSLLAND2_VALUE", AZUOSLLAND2Tbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND2_VALUEColumn)
        _AZUOSLLAND2_VALUE1Column = New ModelColumn(Of String, String)("AZUOSLLAND2_VALUE1", AZUOSLLAND2Tbl.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND2_VALUE1Column)
        _AZUOSLLAND2_VALUE2Column = New ModelColumn(Of String, String)("AZUOSLLAND2_VALUE2", AZUOSLLAND2Tbl.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND2_VALUE2Column)
        _AZUOSLLAND2_VALUEDBColumn = New ModelColumn(Of String, String)("AZUOSLLAND2_VALUEDB", AZUOSLLAND2Tbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND2_VALUEDBColumn)
        _AZUOSLLAND2_VALUEFICColumn = New ModelColumn(Of String, String)("AZUOSLLAND2_VALUEFIC", AZUOSLLAND2Tbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND2_VALUEFICColumn)
        _AZUOSLLAND2_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AZUOSLLAND2_VALUEINFOCONDPARAM", AZUOSLLAND2Tbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND2_VALUEINFOCONDPARAMColumn)
        _AZUOSLLAND2_VALUEQMODEColumn = New ModelColumn(Of String, String)("AZUOSLLAND2_VALUEQMODE", AZUOSLLAND2Tbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND2_VALUEQMODEColumn)
        ' Same seven bindings again, taken from AZUOSLLAND3Tbl.
        _AZUOSLLAND3_VALUEColumn = New ModelColumn(Of String, String)("AZUOSLLAND3_VALUE", AZUOSLLAND3Tbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND3_VALUEColumn)
        _AZUOSLLAND3_VALUE1Column = New ModelColumn(Of String, String)("AZUOSLLAND3_VALUE1", AZUOSLLAND3Tbl.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND3_VALUE1Column)
        _AZUOSLLAND3_VALUE2Column = New ModelColumn(Of String, String)("AZUOSLLAND3_VALUE2", AZUOSLLAND3Tbl.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND3_VALUE2Column)
        _AZUOSLLAND3_VALUEDBColumn = New ModelColumn(Of String, String)("AZUOSLLAND3_VALUEDB", AZUOSLLAND3Tbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND3_VALUEDBColumn)
        _AZUOSLLAND3_VALUEFICColumn = New ModelColumn(Of String, String)("AZUOSLLAND3_VALUEFIC", AZUOSLLAND3Tbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND3_VALUEFICColumn)
        _AZUOSLLAND3_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AZUOSLLAND3_VALUEINFOCONDPARAM", AZUOSLLAND3Tbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND3_VALUEINFOCONDPARAMColumn)
        _AZUOSLLAND3_VALUEQMODEColumn = New ModelColumn(Of String, String)("AZUOSLLAND3_VALUEQMODE", AZUOSLLAND3Tbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_AZUOSLLAND3_VALUEQMODEColumn)
        ' BLAND is the third child that K070Table creates, yet its view columns come last. The
        ' view's column order is fixed here and does not follow the order in which child tables
        ' are created.
        _BLAND_VALUEColumn = New ModelColumn(Of String, String)("BLAND_VALUE", BLANDTbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_BLAND_VALUEColumn)
        _BLAND_VALUE1Column = New ModelColumn(Of String, String)("BLAND_VALUE1", BLANDTbl.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_BLAND_VALUE1Column)
        _BLAND_VALUE2Column = New ModelColumn(Of String, String)("BLAND_VALUE2", BLANDTbl.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_BLAND_VALUE2Column)
        _BLAND_VALUEDBColumn = New ModelColumn(Of String, String)("BLAND_VALUEDB", BLANDTbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_BLAND_VALUEDBColumn)
        _BLAND_VALUEFICColumn = New ModelColumn(Of String, String)("BLAND_VALUEFIC", BLANDTbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_BLAND_VALUEFICColumn)
        _BLAND_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BLAND_VALUEINFOCONDPARAM", BLANDTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_BLAND_VALUEINFOCONDPARAMColumn)
        _BLAND_VALUEQMODEColumn = New ModelColumn(Of String, String)("BLAND_VALUEQMODE", BLANDTbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
        Me.Columns.Add(_BLAND_VALUEQMODEColumn)
    End Sub

    ''' <summary>
    ''' Each read-only property returns the field that CreateColumns assigned and returns Nothing
    ''' before that. K070RowView casts its container to K070View and reads columns only through
    ''' these properties.
    ''' </summary>
    Public ReadOnly Property K070_ABKDATUMColumn As ModelColumn(Of Date, Date)
        Get
            Return _K070_ABKDATUMColumn
        End Get
    End Property

    Public ReadOnly Property K070_ANMDATVRHENTFColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K070_ANMDATVRHENTFColumn
        End Get
    End Property

    Public ReadOnly Property K070_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _K070_BEZEICHNUNGColumn
        End Get
    End Property

    ''' <summary>
    ''' The three DATUMÄN columns and DATUMZU follow the same Date pattern as ABKDATUM, with
    ''' Date.MinValue as the fourth constructor value.
    ''' </summary>
    Public ReadOnly Property K070_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Get
            Return _K070_DATUMÄN1Column
        End Get
    End Property

    Public ReadOnly Property K070_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Get
            Return _K070_DATUMÄN2Column
        End Get
    End Property

    Public ReadOnly Property K070_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Get
            Return _K070_DATUMÄN3Column
        End Get
    End Property

    Public ReadOnly Property K070_DATUMZUColumn As ModelColumn(Of Date, Date)
        Get
            Return _K070_DATUMZUColumn
        End Get
    End Property

    Public ReadOnly Property K070_LNDKOMBIColumn As ModelColumn(Of String, String)
        Get
            Return _K070_LNDKOMBIColumn
        End Get
    End Property

    Public ReadOnly Property K070_LNDKOMBI2Column As ModelColumn(Of String, String)
        Get
            Return _K070_LNDKOMBI2Column
        End Get
    End Property

    ''' <summary>
    ''' Exposes the view column bound to the K070 key column. The matching K070RowView property is
    ''' K070_PKEY.
    ''' </summary>
    Public ReadOnly Property K070_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _K070_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property K070_PRÜFNOTANMDATColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K070_PRÜFNOTANMDATColumn
        End Get
    End Property

    Public ReadOnly Property K070_USERÄN1Column As ModelColumn(Of String, String)
        Get
            Return _K070_USERÄN1Column
        End Get
    End Property

    Public ReadOnly Property K070_USERÄN2Column As ModelColumn(Of String, String)
        Get
            Return _K070_USERÄN2Column
        End Get
    End Property

    Public ReadOnly Property K070_USERÄN3Column As ModelColumn(Of String, String)
        Get
            Return _K070_USERÄN3Column
        End Get
    End Property

    Public ReadOnly Property K070_USERZUColumn As ModelColumn(Of String, String)
        Get
            Return _K070_USERZUColumn
        End Get
    End Property

    ''' <summary>
    ''' Bound to AZUOSLLAND1.VALUE. K070RowView shows it as "AZUOSLLAND1_DESC", the same column that
    ''' K070Row.AZUOSLLAND1_DESC reads.
    ''' </summary>
    Public ReadOnly Property AZUOSLLAND1_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND1_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND1_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND1_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND1_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND1_VALUE2Column
        End Get
    End Property

    ''' <summary>
    ''' Bound to AZUOSLLAND1.VALUEDB. K070RowView shows it under the plain name "AZUOSLLAND1", the
    ''' column that the K070Row.AZUOSLLAND1 property reads and writes.
    ''' </summary>
    Public ReadOnly Property AZUOSLLAND1_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND1_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND1_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND1_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND1_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND1_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND1_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND1_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' The AZUOSLLAND2 properties repeat the AZUOSLLAND1 pattern column for column.
    ''' </summary>
    Public ReadOnly Property AZUOSLLAND2_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND2_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND2_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND2_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND2_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND2_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND2_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND2_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND2_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND2_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND2_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND2_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND2_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND2_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' The AZUOSLLAND3 properties repeat the same pattern for the third table.
    ''' </summary>
    Public ReadOnly Property AZUOSLLAND3_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND3_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND3_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND3_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND3_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND3_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND3_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND3_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND3_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND3_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND3_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND3_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property AZUOSLLAND3_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _AZUOSLLAND3_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Bound to BLAND.VALUE, the column that K070Row.BLAND_DESC reads and that the BLAND setter
    ''' fills with the raw code.
    ''' </summary>
    Public ReadOnly Property BLAND_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BLAND_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BLAND_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _BLAND_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property BLAND_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _BLAND_VALUE2Column
        End Get
    End Property

    ''' <summary>
    ''' Bound to BLAND.VALUEDB, the code column behind the K070Row.BLAND property and the "BLAND"
    ''' display name in K070RowView.
    ''' </summary>
    Public ReadOnly Property BLAND_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BLAND_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property BLAND_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BLAND_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BLAND_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BLAND_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BLAND_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a K070RowView tied to this view. Every K070RowView accessor casts
    ''' its container back to K070View, so NewRow and RowType must keep naming the same row class.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New K070RowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Reports K070RowView as the row type, matching what NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(K070RowView)
        End Get
    End Property


    ''' <summary>
    ''' The K070 parent table. It owns fifteen typed columns and, through the document constructor,
    ''' nine child tables, each related by this table's PKEY and the child's REFPKEY. Rows are
    ''' K070Row objects whose keys are seeded by InitRow.
    ''' </summary>
    Public Class K070Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The fifteen columns are created in both constructors and added by AddColumns in this
        ''' declaration order. PKEY is the only one created with IsPKey set.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
        Public ReadOnly USERÄN1Column As ModelColumn(Of String)
        Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
        Public ReadOnly USERÄN2Column As ModelColumn(Of String)
        Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
        Public ReadOnly USERÄN3Column As ModelColumn(Of String)
        Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
        Public ReadOnly USERZUColumn As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
        Public ReadOnly ABKDATUMColumn As ModelColumn(Of Date)
        Public ReadOnly LNDKOMBIColumn As ModelColumn(Of String)
        Public ReadOnly LNDKOMBI2Column As ModelColumn(Of String)
        Public ReadOnly PRÜFNOTANMDATColumn As ModelColumn(Of Integer)
        Public ReadOnly ANMDATVRHENTFColumn As ModelColumn(Of Integer)

        ''' <summary>
        ''' Used only by Clone. It builds the same columns as the document constructor but creates
        ''' no child tables and no relations, so the new table passed to InitClone starts with the
        ''' columns alone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("K070")
            ' The column list is written out twice, here and in the document constructor. A column
            ' added to only one of them would give clones and document tables different shapes.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing, New ModelColumnFilter() {})
            USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
            DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing, New ModelColumnFilter() {})
            USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
            DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing, New ModelColumnFilter() {})
            USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
            DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing, New ModelColumnFilter() {})
            USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
            ABKDATUMColumn = New ModelColumn(Of Date)("ABKDATUM", Nothing, New ModelColumnFilter() {})
            LNDKOMBIColumn = New ModelColumn(Of String)("LNDKOMBI", Nothing, New ModelColumnFilter() {})
            LNDKOMBI2Column = New ModelColumn(Of String)("LNDKOMBI2", Nothing, New ModelColumnFilter() {})
            PRÜFNOTANMDATColumn = New ModelColumn(Of Integer)("PRÜFNOTANMDAT", Nothing, New ModelColumnFilter() {})
            ANMDATVRHENTFColumn = New ModelColumn(Of Integer)("ANMDATVRHENTF", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a table tied to a document. The steps must stay in order: columns first, then the
        ''' child tables, then the nine relations that look up columns from both sides, and
        ''' InitClass last.
        ''' </summary>
        Public Sub New(ByVal document As K070Document)
            MyBase.New("K070", document)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing, New ModelColumnFilter() {})
            USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
            DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing, New ModelColumnFilter() {})
            USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
            DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing, New ModelColumnFilter() {})
            USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
            DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing, New ModelColumnFilter() {})
            USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
            ABKDATUMColumn = New ModelColumn(Of Date)("ABKDATUM", Nothing, New ModelColumnFilter() {})
            LNDKOMBIColumn = New ModelColumn(Of String)("LNDKOMBI", Nothing, New ModelColumnFilter() {})
            LNDKOMBI2Column = New ModelColumn(Of String)("LNDKOMBI2", Nothing, New ModelColumnFilter() {})
            PRÜFNOTANMDATColumn = New ModelColumn(Of Integer)("PRÜFNOTANMDAT", Nothing, New ModelColumnFilter() {})
            ANMDATVRHENTFColumn = New ModelColumn(Of Integer)("ANMDATVRHENTF", Nothing, New ModelColumnFilter() {})
            ' The columns must be added before the relations, because each CreateRelation call
            ' fetches this table's key through Columns.Column("PKEY").
            AddColumns()
            ' The child tables must exist before the relations, since each relation looks up the
            ' child's REFPKEY column by table name through Column(name, "REFPKEY"). Removing or
            ' renaming a child here without touching the matching CreateRelation line breaks that
            ' lookup.
            CreateChildTables()
            ' Each of the nine relations is named K070_ plus the child table name, joins parent
            ' PKEY to child REFPKEY, and passes True. The K070Row accessors use the same join
            ' through their REFPKEY indexes.
            CreateRelation("K070_BV_LANDSLDTAUSBER", Columns.Column("PKEY"), Column("BV_LANDSLDTAUSBER", "REFPKEY"), True)
            CreateRelation("K070_AZUOSLVGARTBER", Columns.Column("PKEY"), Column("AZUOSLVGARTBER", "REFPKEY"), True)
            CreateRelation("K070_BLAND", Columns.Column("PKEY"), Column("BLAND", "REFPKEY"), True)
            CreateRelation("K070_VARFLDIDBER", Columns.Column("PKEY"), Column("VARFLDIDBER", "REFPKEY"), True)
            CreateRelation("K070_AZUOSLLAND1", Columns.Column("PKEY"), Column("AZUOSLLAND1", "REFPKEY"), True)
            CreateRelation("K070_AZUOSLLAND2", Columns.Column("PKEY"), Column("AZUOSLLAND2", "REFPKEY"), True)
            CreateRelation("K070_AZUOSLLAND3", Columns.Column("PKEY"), Column("AZUOSLLAND3", "REFPKEY"), True)
            CreateRelation("K070_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("K070_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            ' InitClass runs last in both constructors, after columns, and here also after child
            ' tables and relations, have been set up.
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones start from the protected constructor, so a cloned K070Table has no child tables
        ''' or relations of its own unless InitClone copies them.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New K070Table())
        End Function

        ''' <summary>
        ''' Adds the fifteen columns in declaration order, starting with PKEY. This table sets no
        ''' ColFunction tags, unlike the four reference tables.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(DATUMÄN1Column)
            Me.Columns.Add(USERÄN1Column)
            Me.Columns.Add(DATUMÄN2Column)
            Me.Columns.Add(USERÄN2Column)
            Me.Columns.Add(DATUMÄN3Column)
            Me.Columns.Add(USERÄN3Column)
            Me.Columns.Add(DATUMZUColumn)
            Me.Columns.Add(USERZUColumn)
            Me.Columns.Add(BEZEICHNUNGColumn)
            Me.Columns.Add(ABKDATUMColumn)
            Me.Columns.Add(LNDKOMBIColumn)
            Me.Columns.Add(LNDKOMBI2Column)
            Me.Columns.Add(PRÜFNOTANMDATColumn)
            Me.Columns.Add(ANMDATVRHENTFColumn)
        End Sub

        ''' <summary>
        ''' Creates the nine child tables, each with Me as its parent. The locals are never read, so
        ''' each table stays reachable only through what its constructor does with the parent it
        ''' receives, and the relation lookups that follow rely on that. An override must still
        ''' create every table that the document constructor relates by name.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' Three of the children are nested table classes of other views
            ' (BV_LANDSLDTAUSBERView, AZUOSLVGARTBERView and VARFLDIDBERView). The other six table
            ' classes are declared in this file.
            Dim childBV_LANDSLDTAUSBER As New BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable(Me)
            Dim childAZUOSLVGARTBER As New AZUOSLVGARTBERView.AZUOSLVGARTBERTable(Me)
            Dim childBLAND As New BLANDTable(Me)
            Dim childVARFLDIDBER As New VARFLDIDBERView.VARFLDIDBERTable(Me)
            Dim childAZUOSLLAND1 As New AZUOSLLAND1Table(Me)
            Dim childAZUOSLLAND2 As New AZUOSLLAND2Table(Me)
            Dim childAZUOSLLAND3 As New AZUOSLLAND3Table(Me)
            Dim childUSERDATAENIDBER As New USERDATAENIDBERTable(Me)
            Dim childUSERDATZUIDBER As New USERDATZUIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Both arguments are unused. The result is a K070View built on this table through its
        ''' table constructor, which passes "K070" and the table to the base.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New K070View(Me)
        End Function

        ''' <summary>
        ''' Seeds the primary key of each new row with the base member initialPrimaryKeyValue. The
        ''' child tables in this file seed theirs with each row's RowIdentifier instead.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Every new K070Row passes through InitRow before it is returned, so it carries an initial
        ''' key before any caller adds it to the table.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New K070Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(K070Row)
            End Get
        End Property

        ''' <summary>
        ''' K070 reports magicTable. All six child tables declared in this file report
        ''' referenceTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.magicTable
            End Get
        End Property


        ''' <summary>
        ''' A typed row of K070Table. Its properties read and write the fifteen columns, and its
        ''' regions reach the nine child tables. Single-row children (BLAND, the three AZUOSLLAND
        ''' tables and the two user tables) are created on first access. List children are addressed
        ''' by position or by IDDB id.
        ''' </summary>
        Public Class K070Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As K070Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' PKEY is the value that every child lookup below filters on through a REFPKEY index,
            ''' and new child rows copy it into REFPKEY. A child lookup made after PKEY changes
            ''' therefore searches for the new value.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, K070Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, K070Table).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Every accessor casts _container to K070Table to find its column. DirectCast throws
            ''' InvalidCastException if the row is held by a table of another type.
            ''' </summary>
            Public Property DATUMÄN1 As Date
                Get
                    Return Me.[Get](Of Date)(DirectCast(Me._container, K070Table).DATUMÄN1Column)
                End Get
                Set(ByVal value As Date)
                    Me.[Set](Of Date)(DirectCast(Me._container, K070Table).DATUMÄN1Column, value)
                End Set
            End Property

            Public Property USERÄN1 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, K070Table).USERÄN1Column)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, K070Table).USERÄN1Column, value)
                End Set
            End Property

            Public Property DATUMÄN2 As Date
                Get
                    Return Me.[Get](Of Date)(DirectCast(Me._container, K070Table).DATUMÄN2Column)
                End Get
                Set(ByVal value As Date)
                    Me.[Set](Of Date)(DirectCast(Me._container, K070Table).DATUMÄN2Column, value)
                End Set
            End Property

            Public Property USERÄN2 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, K070Table).USERÄN2Column)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, K070Table).USERÄN2Column, value)
                End Set
            End Property

            Public Property DATUMÄN3 As Date
                Get
                    Return Me.[Get](Of Date)(DirectCast(Me._container, K070Table).DATUMÄN3Column)
                End Get
                Set(ByVal value As Date)
                    Me.[Set](Of Date)(DirectCast(Me._container, K070Table).DATUMÄN3Column, value)
                End Set
            End Property

            Public Property USERÄN3 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, K070Table).USERÄN3Column)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, K070Table).USERÄN3Column, value)
                End Set
            End Property

            Public Property DATUMZU As Date
                Get
                    Return Me.[Get](Of Date)(DirectCast(Me._container, K070Table).DATUMZUColumn)
                End Get
                Set(ByVal value As Date)
                    Me.[Set](Of Date)(DirectCast(Me._container, K070Table).DATUMZUColumn, value)
                End Set
            End Property

            Public Property USERZU As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, K070Table).USERZUColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, K070Table).USERZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' BEZEICHNUNG, LNDKOMBI and LNDKOMBI2 are plain String columns. CheckANMDate compares
            ''' its land argument with the two LNDKOMBI values, ignoring case.
            ''' </summary>
            Public Property BEZEICHNUNG As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, K070Table).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, K070Table).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property ABKDATUM As Date
                Get
                    Return Me.[Get](Of Date)(DirectCast(Me._container, K070Table).ABKDATUMColumn)
                End Get
                Set(ByVal value As Date)
                    Me.[Set](Of Date)(DirectCast(Me._container, K070Table).ABKDATUMColumn, value)
                End Set
            End Property

            Public Property LNDKOMBI As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, K070Table).LNDKOMBIColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, K070Table).LNDKOMBIColumn, value)
                End Set
            End Property

            Public Property LNDKOMBI2 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, K070Table).LNDKOMBI2Column)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, K070Table).LNDKOMBI2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Stored as Integer. CheckANMDate expects the same flag as a Boolean argument,
            ''' prüfNotANMDat.
            ''' </summary>
            Public Property PRÜFNOTANMDAT As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me._container, K070Table).PRÜFNOTANMDATColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, K070Table).PRÜFNOTANMDATColumn, value)
                End Set
            End Property

            Public Property ANMDATVRHENTF As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me._container, K070Table).ANMDATVRHENTFColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, K070Table).ANMDATVRHENTFColumn, value)
                End Set
            End Property

#Region "BV_LANDSLDTAUSBER"
            ''' <summary>
            ''' Returns the child row at a zero-based position among this parent's BV_LANDSLDTAUSBER
            ''' rows. This overload and the id overload below are the class's Default property, so
            ''' row(2) and row("x") resolve here; VB allows only one default property name per
            ''' class. When the row is missing and ensureRow is False, the result is Nothing.
            ''' </summary>
            Default Public ReadOnly Property BV_LANDSLDTAUSBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow
                Get
                    Dim result As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow
                    ' Fetches the child table by name through GetSafeChildTableProperties, then
                    ' reads the REFPKEY index built on it.
                    Dim childTable As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable = Me.GetSafeChildTableProperties("BV_LANDSLDTAUSBER")
                    ' Rows holds the children whose REFPKEY equals this row's PKEY. The index
                    ' decides their order, and rowIndex counts within that result, not by the IDX
                    ' value.
                    Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count > rowIndex Then
                        result = rows(rowIndex)
                    Else
                        If ensureRow Then
                            ' Appends rows until the position exists. For example, with one
                            ' existing child and rowIndex 3, rows get IDX 1, 2 and 3 and the last
                            ' one is returned. The loop ends only because the rows collection
                            ' fetched before it grows with each AddRow.
                            Do
                                result = childTable.NewRow
                                ' Each appended row gets a new key of 32 hex digits without
                                ' hyphens from Guid.ToString("N"), replacing whatever InitRow
                                ' seeded.
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = PKEY
                                ' IDX is the child count before the row is added, so rows appended
                                ' in one loop get consecutive zero-based IDX values.
                                result.IDX = rows.Count
                                childTable.AddRow(result)
                            Loop Until rows.Count > rowIndex
                        Else
                            result = Nothing
                        End If
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Same lookup keyed on both REFPKEY and IDDB. skipRows picks the nth match, with 0
            ''' meaning the first. With ensureRow, missing matches are appended until the skipRows
            ''' position exists; otherwise a missing match gives Nothing.
            ''' </summary>
            Default Public ReadOnly Property BV_LANDSLDTAUSBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow
                Get
                    Dim result As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow
                    Dim childTable As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable = Me.GetSafeChildTableProperties("BV_LANDSLDTAUSBER")
                    ' The two-column index returns only children of this parent whose IDDB equals
                    ' id, so every count below refers to matches for that id alone.
                    Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(PKEY, id)
                    If rows.Count > skipRows Then
                        result = rows(skipRows)
                    Else
                        If ensureRow Then
                            Do
                                result = childTable.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = PKEY
                                ' IDX comes from the count of matches for this id, not from all
                                ' children of the parent. With five children and none for id "x",
                                ' the first appended row gets IDX 0.
                                result.IDX = rows.Count
                                ' Setting IDDB to id makes the new row fall into the same
                                ' composite index result, which lets rows.Count grow and the loop
                                ' end.
                                result.IDDB = id
                                childTable.AddRow(result)
                            Loop Until rows.Count > skipRows
                        Else
                            result = Nothing
                        End If
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Lists all of this parent's BV_LANDSLDTAUSBER rows in index order, typed as
            ''' BV_LANDSLDTAUSBERRow. This property never creates rows.
            ''' </summary>
            Public ReadOnly Property BV_LANDSLDTAUSBER_Rows As IEnumerable(Of BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow)
                Get
                    Dim childTable As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable = Me.GetSafeChildTableProperties("BV_LANDSLDTAUSBER")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Lists only the children whose IDDB equals id, through the same two-column index that
            ''' the id overload of BV_LANDSLDTAUSBER_Row uses.
            ''' </summary>
            Public ReadOnly Property BV_LANDSLDTAUSBER_Rows(ByVal id As String) As IEnumerable(Of BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow)
                Get
                    Dim childTable As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable = Me.GetSafeChildTableProperties("BV_LANDSLDTAUSBER")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Reads or writes IDDB of the child at a position. The getter returns Nothing for a
            ''' missing row through the null-conditional operator. The setter passes ensureRow True,
            ''' so it appends rows up to the index first.
            ''' </summary>
            Public Property LANDSLDTAUSId(ByVal index As Integer) As String
                Get
                    Return Me.BV_LANDSLDTAUSBER_Row(index)?.IDDB
                End Get
                Set(ByVal value As String)
                    ' Writing IDDB changes which id-keyed lookups will find this row afterwards.
                    Me.BV_LANDSLDTAUSBER_Row(index, True).IDDB = value
                End Set
            End Property

            ''' <summary>
            ''' Reads or writes LANDSLDTAUS on the skipRows-th child whose IDDB is id. The getter
            ''' yields Nothing when no such row exists, and the setter creates the row and any
            ''' missing rows before it.
            ''' </summary>
            Public Property LANDSLDTAUSEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    ' The empty second argument leaves ensureRow at its default of False, so
                    ' reading never adds rows.
                    Dim BV_LANDSLDTAUSBERRow As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow = Me.BV_LANDSLDTAUSBER_Row(id, , skipRows)
                    Return If(BV_LANDSLDTAUSBERRow Is Nothing, Nothing, BV_LANDSLDTAUSBERRow.LANDSLDTAUS)
                End Get
                Set(ByVal value As String)
                    ' Rows appended by this setter get IDDB set to id before LANDSLDTAUS is
                    ' written, so a later read with the same id and skipRows finds this value.
                    Me.BV_LANDSLDTAUSBER_Row(id, True, skipRows).LANDSLDTAUS = value
                End Set
            End Property

            ''' <summary>
            ''' Positional form of LANDSLDTAUSEl. The getter returns Nothing past the end, and the
            ''' setter appends rows up to the index.
            ''' </summary>
            Public Property LANDSLDTAUSEl(ByVal index As Integer) As String
                Get
                    Dim BV_LANDSLDTAUSBERRow As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow = Me.BV_LANDSLDTAUSBER_Row(index)
                    Return If(BV_LANDSLDTAUSBERRow Is Nothing, Nothing, BV_LANDSLDTAUSBERRow.LANDSLDTAUS)
                End Get
                Set(ByVal value As String)
                    Me.BV_LANDSLDTAUSBER_Row(index, True).LANDSLDTAUS = value
                End Set
            End Property

            ''' <summary>
            ''' Same id-keyed access as LANDSLDTAUSEl, applied to the LANDSLDT column of the same
            ''' child row.
            ''' </summary>
            Public Property LANDSLDTEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim BV_LANDSLDTAUSBERRow As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow = Me.BV_LANDSLDTAUSBER_Row(id, , skipRows)
                    Return If(BV_LANDSLDTAUSBERRow Is Nothing, Nothing, BV_LANDSLDTAUSBERRow.LANDSLDT)
                End Get
                Set(ByVal value As String)
                    Me.BV_LANDSLDTAUSBER_Row(id, True, skipRows).LANDSLDT = value
                End Set
            End Property

            ''' <summary>
            ''' Positional access to LANDSLDT. It shares its rows with the other BV_LANDSLDTAUSBER
            ''' properties, so index 0 here is the same row as index 0 in LANDSLDTAUSEl.
            ''' </summary>
            Public Property LANDSLDTEl(ByVal index As Integer) As String
                Get
                    Dim BV_LANDSLDTAUSBERRow As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow = Me.BV_LANDSLDTAUSBER_Row(index)
                    Return If(BV_LANDSLDTAUSBERRow Is Nothing, Nothing, BV_LANDSLDTAUSBERRow.LANDSLDT)
                End Get
                Set(ByVal value As String)
                    Me.BV_LANDSLDTAUSBER_Row(index, True).LANDSLDT = value
                End Set
            End Property

            ''' <summary>
            ''' Id-keyed access to LANDSLINFO on the same child rows as LANDSLDTAUSEl and
            ''' LANDSLDTEl.
            ''' </summary>
            Public Property LANDSLINFOEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim BV_LANDSLDTAUSBERRow As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow = Me.BV_LANDSLDTAUSBER_Row(id, , skipRows)
                    Return If(BV_LANDSLDTAUSBERRow Is Nothing, Nothing, BV_LANDSLDTAUSBERRow.LANDSLINFO)
                End Get
                Set(ByVal value As String)
                    Me.BV_LANDSLDTAUSBER_Row(id, True, skipRows).LANDSLINFO = value
                End Set
            End Property

            ''' <summary>
            ''' Positional access to LANDSLINFO, following the same null-on-read and create-on-write
            ''' rules as the other positional properties.
            ''' </summary>
            Public Property LANDSLINFOEl(ByVal index As Integer) As String
                Get
                    Dim BV_LANDSLDTAUSBERRow As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow = Me.BV_LANDSLDTAUSBER_Row(index)
                    Return If(BV_LANDSLDTAUSBERRow Is Nothing, Nothing, BV_LANDSLDTAUSBERRow.LANDSLINFO)
                End Get
                Set(ByVal value As String)
                    Me.BV_LANDSLDTAUSBER_Row(index, True).LANDSLINFO = value
                End Set
            End Property
#End Region 'BV_LANDSLDTAUSBER

#Region "AZUOSLVGARTBER"
            ''' <summary>
            ''' Same positional lookup and append loop as BV_LANDSLDTAUSBER_Row, applied to
            ''' AZUOSLVGARTBER. It is not marked Default, since that name is taken by the
            ''' BV_LANDSLDTAUSBER overloads.
            ''' </summary>
            Public ReadOnly Property AZUOSLVGARTBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AZUOSLVGARTBERView.AZUOSLVGARTBERTable.AZUOSLVGARTBERRow
                Get
                    Dim result As AZUOSLVGARTBERView.AZUOSLVGARTBERTable.AZUOSLVGARTBERRow
                    Dim childTable As AZUOSLVGARTBERView.AZUOSLVGARTBERTable = Me.GetSafeChildTableProperties("AZUOSLVGARTBER")
                    Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count > rowIndex Then
                        result = rows(rowIndex)
                    Else
                        If ensureRow Then
                            Do
                                result = childTable.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = PKEY
                                result.IDX = rows.Count
                                childTable.AddRow(result)
                            Loop Until rows.Count > rowIndex
                        Else
                            result = Nothing
                        End If
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Id-keyed lookup for AZUOSLVGARTBER children. New rows get IDDB set to id and an IDX
            ''' counted among that id's matches only.
            ''' </summary>
            Public ReadOnly Property AZUOSLVGARTBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As AZUOSLVGARTBERView.AZUOSLVGARTBERTable.AZUOSLVGARTBERRow
                Get
                    Dim result As AZUOSLVGARTBERView.AZUOSLVGARTBERTable.AZUOSLVGARTBERRow
                    Dim childTable As AZUOSLVGARTBERView.AZUOSLVGARTBERTable = Me.GetSafeChildTableProperties("AZUOSLVGARTBER")
                    Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(PKEY, id)
                    If rows.Count > skipRows Then
                        result = rows(skipRows)
                    Else
                        If ensureRow Then
                            Do
                                result = childTable.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = PKEY
                                result.IDX = rows.Count
                                result.IDDB = id
                                childTable.AddRow(result)
                            Loop Until rows.Count > skipRows
                        Else
                            result = Nothing
                        End If
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Enumerates all AZUOSLVGARTBER children of this parent without creating any.
            ''' </summary>
            Public ReadOnly Property AZUOSLVGARTBER_Rows As IEnumerable(Of AZUOSLVGARTBERView.AZUOSLVGARTBERTable.AZUOSLVGARTBERRow)
                Get
                    Dim childTable As AZUOSLVGARTBERView.AZUOSLVGARTBERTable = Me.GetSafeChildTableProperties("AZUOSLVGARTBER")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AZUOSLVGARTBERView.AZUOSLVGARTBERTable.AZUOSLVGARTBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the AZUOSLVGARTBER children whose IDDB equals id.
            ''' </summary>
            Public ReadOnly Property AZUOSLVGARTBER_Rows(ByVal id As String) As IEnumerable(Of AZUOSLVGARTBERView.AZUOSLVGARTBERTable.AZUOSLVGARTBERRow)
                Get
                    Dim childTable As AZUOSLVGARTBERView.AZUOSLVGARTBERTable = Me.GetSafeChildTableProperties("AZUOSLVGARTBER")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of AZUOSLVGARTBERView.AZUOSLVGARTBERTable.AZUOSLVGARTBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Positional IDDB access for AZUOSLVGARTBER. The getter returns Nothing when the row
            ''' is missing, and the setter creates rows up to the index.
            ''' </summary>
            Public Property AZUOSLVGARTId(ByVal index As Integer) As String
                Get
                    Return Me.AZUOSLVGARTBER_Row(index)?.IDDB
                End Get
                Set(ByVal value As String)
                    Me.AZUOSLVGARTBER_Row(index, True).IDDB = value
                End Set
            End Property

            ''' <summary>
            ''' Reads or writes VALUEDB of the skipRows-th AZUOSLVGARTBER child with the given IDDB.
            ''' The getter never creates a row.
            ''' </summary>
            Public Property AZUOSLVGARTEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim AZUOSLVGARTBERRow As AZUOSLVGARTBERView.AZUOSLVGARTBERTable.AZUOSLVGARTBERRow = Me.AZUOSLVGARTBER_Row(id, , skipRows)
                    Return If(AZUOSLVGARTBERRow Is Nothing, Nothing, AZUOSLVGARTBERRow.VALUEDB)
                End Get
                Set(ByVal value As String)
                    Me.AZUOSLVGARTBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Positional VALUEDB access for AZUOSLVGARTBER. The setter appends rows so that the
            ''' index exists before writing.
            ''' </summary>
            Public Property AZUOSLVGARTEl(ByVal index As Integer) As String
                Get
                    Dim AZUOSLVGARTBERRow As AZUOSLVGARTBERView.AZUOSLVGARTBERTable.AZUOSLVGARTBERRow = Me.AZUOSLVGARTBER_Row(index)
                    Return If(AZUOSLVGARTBERRow Is Nothing, Nothing, AZUOSLVGARTBERRow.VALUEDB)
                End Get
                Set(ByVal value As String)
                    Me.AZUOSLVGARTBER_Row(index, True).VALUEDB = value
                End Set
            End Property
#End Region 'AZUOSLVGARTBER

#Region "BLAND"
            ''' <summary>
            ''' Returns the first BLAND child of this parent, and creates and adds one when there is
            ''' none. Even a read through BLAND or BLAND_DESC can therefore add a row to the child
            ''' table.
            ''' </summary>
            Public ReadOnly Property BLAND_Row As BLANDTable.BLANDRow
                Get
                    Dim childTable As BLANDTable = Me.GetSafeChildTableProperties("BLAND")
                    Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    ' A nonzero Integer count converts to True, so any existing child is reused.
                    ' Only rows(0) is ever returned, even if the index holds more than one row for
                    ' this parent.
                    If rows.Count Then
                        Return rows(0)
                    Else
                        Dim newRow As BLANDTable.BLANDRow = childTable.NewRow
                        ' The new key from Guid.ToString("N") replaces the RowIdentifier that
                        ' BLANDTable.InitRow seeded. IDX is never set here.
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' The BLAND code lives in VALUEDB of the single BLAND child row. Reading it goes
            ''' through BLAND_Row, so the child row is created on first read.
            ''' </summary>
            Public Property BLAND As String
                Get
                    Return BLAND_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim refRow As BLANDTable.BLANDRow = Me.BLAND_Row
                    ' The write block runs only when Compare.String reports a difference.
                    ' Assigning the current code again therefore keeps VALUE1 and VALUE2.
                    If Not Compare.String(refRow.VALUEDB, value) Then
                        ' On a change, VALUE receives the raw code too. VALUE1 and VALUE2 are the
                        ' columns tagged GALBETO and BULAANZ in BLANDTable, and they are cleared so
                        ' that values which went with the previous code are dropped. A later edit
                        ' should clear any further dependent column the same way.
                        refRow.VALUEDB = value
                        refRow.VALUE = value
                        refRow.VALUE1 = Nothing
                        refRow.VALUE2 = Nothing
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the BLAND child. The BLAND setter sets it equal to the code, so any
            ''' other description text there comes from some other writer of VALUE.
            ''' </summary>
            Public ReadOnly Property BLAND_DESC As String
                Get
                    Return BLAND_Row.VALUE
                End Get
            End Property
#End Region 'BLAND

#Region "VARFLDIDBER"
            ''' <summary>
            ''' Positional lookup and append loop for VARFLDIDBER children. This region has no
            ''' id-keyed overload, so its rows are addressed by position only.
            ''' </summary>
            Public ReadOnly Property VARFLDIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
                Get
                    Dim result As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
                    Dim childTable As VARFLDIDBERView.VARFLDIDBERTable = Me.GetSafeChildTableProperties("VARFLDIDBER")
                    Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count > rowIndex Then
                        result = rows(rowIndex)
                    Else
                        If ensureRow Then
                            Do
                                result = childTable.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = PKEY
                                result.IDX = rows.Count
                                childTable.AddRow(result)
                            Loop Until rows.Count > rowIndex
                        Else
                            result = Nothing
                        End If
                    End If
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Enumerates this parent's VARFLDIDBER children in index order, without creating any.
            ''' </summary>
            Public ReadOnly Property VARFLDIDBER_Rows As IEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
                Get
                    Dim childTable As VARFLDIDBERView.VARFLDIDBERTable = Me.GetSafeChildTableProperties("VARFLDIDBER")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Reads or writes VALUEDB of the VARFLDIDBER child at a position. The getter returns
            ''' Nothing past the end, and the setter appends rows up to the index.
            ''' </summary>
            Public Property VARFLDEl(ByVal index As Integer) As String
                Get
                    Dim VARFLDIDBERRow As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow = Me.VARFLDIDBER_Row(index)
                    Return If(VARFLDIDBERRow Is Nothing, Nothing, VARFLDIDBERRow.VALUEDB)
                End Get
                Set(ByVal value As String)
                    Me.VARFLDIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property
#End Region 'VARFLDIDBER

#Region "AZUOSLLAND1"
            ''' <summary>
            ''' Returns the first AZUOSLLAND1 child and creates one with a GUID key and this
            ''' parent's PKEY when none exists, following the same single-row pattern as BLAND_Row.
            ''' </summary>
            Public ReadOnly Property AZUOSLLAND1_Row As AZUOSLLAND1Table.AZUOSLLAND1Row
                Get
                    Dim childTable As AZUOSLLAND1Table = Me.GetSafeChildTableProperties("AZUOSLLAND1")
                    Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count Then
                        Return rows(0)
                    Else
                        Dim newRow As AZUOSLLAND1Table.AZUOSLLAND1Row = childTable.NewRow
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Same code-and-clear behavior as the BLAND property. VALUEDB and VALUE receive the
            ''' new code, and VALUE1 and VALUE2 are emptied, but only when Compare.String reports a
            ''' change.
            ''' </summary>
            Public Property AZUOSLLAND1 As String
                Get
                    Return AZUOSLLAND1_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim refRow As AZUOSLLAND1Table.AZUOSLLAND1Row = Me.AZUOSLLAND1_Row
                    If Not Compare.String(refRow.VALUEDB, value) Then
                        refRow.VALUEDB = value
                        refRow.VALUE = value
                        ' VALUE1 and VALUE2 of AZUOSLLAND1Table carry the same GALBETO and BULAANZ
                        ' tags as in BLANDTable, and are cleared for the same reason.
                        refRow.VALUE1 = Nothing
                        refRow.VALUE2 = Nothing
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns AZUOSLLAND1.VALUE, which holds the raw code after any change made through
            ''' the AZUOSLLAND1 setter.
            ''' </summary>
            Public ReadOnly Property AZUOSLLAND1_DESC As String
                Get
                    Return AZUOSLLAND1_Row.VALUE
                End Get
            End Property
#End Region 'AZUOSLLAND1

#Region "AZUOSLLAND2"
            ''' <summary>
            ''' Single-row accessor for AZUOSLLAND2, with the same create-on-first-access behavior.
            ''' </summary>
            Public ReadOnly Property AZUOSLLAND2_Row As AZUOSLLAND2Table.AZUOSLLAND2Row
                Get
                    Dim childTable As AZUOSLLAND2Table = Me.GetSafeChildTableProperties("AZUOSLLAND2")
                    Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count Then
                        Return rows(0)
                    Else
                        Dim newRow As AZUOSLLAND2Table.AZUOSLLAND2Row = childTable.NewRow
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Code property for AZUOSLLAND2. On a real change it writes VALUEDB and VALUE and
            ''' clears VALUE1 and VALUE2.
            ''' </summary>
            Public Property AZUOSLLAND2 As String
                Get
                    Return AZUOSLLAND2_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim refRow As AZUOSLLAND2Table.AZUOSLLAND2Row = Me.AZUOSLLAND2_Row
                    If Not Compare.String(refRow.VALUEDB, value) Then
                        refRow.VALUEDB = value
                        refRow.VALUE = value
                        refRow.VALUE1 = Nothing
                        refRow.VALUE2 = Nothing
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns AZUOSLLAND2.VALUE through the single-row accessor, so the read can create
            ''' the child row.
            ''' </summary>
            Public ReadOnly Property AZUOSLLAND2_DESC As String
                Get
                    Return AZUOSLLAND2_Row.VALUE
                End Get
            End Property
#End Region 'AZUOSLLAND2

#Region "AZUOSLLAND3"
            ''' <summary>
            ''' Single-row accessor for AZUOSLLAND3, with the same create-on-first-access behavior.
            ''' </summary>
            Public ReadOnly Property AZUOSLLAND3_Row As AZUOSLLAND3Table.AZUOSLLAND3Row
                Get
                    Dim childTable As AZUOSLLAND3Table = Me.GetSafeChildTableProperties("AZUOSLLAND3")
                    Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count Then
                        Return rows(0)
                    Else
                        Dim newRow As AZUOSLLAND3Table.AZUOSLLAND3Row = childTable.NewRow
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Code property for AZUOSLLAND3, following the same change test and clearing as the
            ''' other three reference tables.
            ''' </summary>
            Public Property AZUOSLLAND3 As String
                Get
                    Return AZUOSLLAND3_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim refRow As AZUOSLLAND3Table.AZUOSLLAND3Row = Me.AZUOSLLAND3_Row
                    If Not Compare.String(refRow.VALUEDB, value) Then
                        refRow.VALUEDB = value
                        refRow.VALUE = value
                        refRow.VALUE1 = Nothing
                        refRow.VALUE2 = Nothing
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns AZUOSLLAND3.VALUE through the single-row accessor.
            ''' </summary>
            Public ReadOnly Property AZUOSLLAND3_DESC As String
                Get
                    Return AZUOSLLAND3_Row.VALUE
                End Get
            End Property
#End Region 'AZUOSLLAND3

#Region "USERDATAENIDBER"
            ''' <summary>
            ''' Single-row accessor for USERDATAENIDBER. The new row gets only PKEY and REFPKEY, and
            ''' its ID columns stay unset.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim childTable As USERDATAENIDBERTable = Me.GetSafeChildTableProperties("USERDATAENIDBER")
                    Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count Then
                        Return rows(0)
                    Else
                        Dim newRow As USERDATAENIDBERTable.USERDATAENIDBERRow = childTable.NewRow
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Keeps the value in VALUEDB and copies it to VALUE when Compare.String reports a
            ''' change. USERDATAENIDBERTable has no VALUE1 or VALUE2, so nothing is cleared.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim refRow As USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
                    If Not Compare.String(refRow.VALUEDB, value) Then
                        refRow.VALUEDB = value
                        refRow.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns USERDATAENIDBER.VALUE, which LastModifiedBy keeps equal to VALUEDB on every
            ''' change it makes.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property
#End Region 'USERDATAENIDBER

#Region "USERDATZUIDBER"
            ''' <summary>
            ''' Single-row accessor for USERDATZUIDBER, built the same way as the USERDATAENIDBER
            ''' accessor.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim childTable As USERDATZUIDBERTable = Me.GetSafeChildTableProperties("USERDATZUIDBER")
                    Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count Then
                        Return rows(0)
                    Else
                        Dim newRow As USERDATZUIDBERTable.USERDATZUIDBERRow = childTable.NewRow
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Same store-and-copy logic as LastModifiedBy, writing to the USERDATZUIDBER child
            ''' row.
            ''' </summary>
            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim refRow As USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
                    If Not Compare.String(refRow.VALUEDB, value) Then
                        refRow.VALUEDB = value
                        refRow.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns USERDATZUIDBER.VALUE through the single-row accessor, which can create the
            ''' row.
            ''' </summary>
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property
#End Region 'USERDATZUIDBER

            ''' <summary>
            ''' Builds a new dictionary on every call from two optional lists. The first list,
            ''' bLand, is split on spaces and each entry becomes a key with a Nothing value. The
            ''' second list, landSlDtBer, is split on "¤", and each entry longer than two characters
            ''' gives a key from its first two characters (trailing spaces trimmed) and a value from
            ''' the rest. For example, "DE AT" and "DEabc¤FR" give DE = "abc", AT = Nothing, FR =
            ''' Nothing.
            ''' </summary>
            Public Shared ReadOnly Property LandAll(ByVal bLand As String, ByVal landSlDtBer As String) As AllowNullDictionary(Of String, String)
                Get
                    Dim AllLand As New AllowNullDictionary(Of String, String)
                    ' A Nothing or empty list is skipped entirely, so LandAll(Nothing, Nothing)
                    ' returns an empty dictionary.
                    If Not String.IsNullOrEmpty(bLand) Then
                        ' RemoveEmptyEntries drops the empty pieces left by leading, trailing or
                        ' doubled spaces, so "DE  AT " still yields just DE and AT.
                        For Each Land As String In bLand.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                            AllLand.Add(Land, Nothing)
                        Next
                    End If
                    If Not String.IsNullOrEmpty(landSlDtBer) Then
                        ' Entries of the second list are separated by "¤". Empty pieces between
                        ' consecutive separators are dropped.
                        For Each Land As String In landSlDtBer.Split({"¤"c}, StringSplitOptions.RemoveEmptyEntries)
                            ' Only entries longer than two characters carry a value. The first two
                            ' characters form the key and the remainder is the value.
                            If Land.Length > 2 Then
                                ' The indexer overwrites, so a key already added from bLand, or
                                ' from an earlier entry, takes this value. A one-letter key padded
                                ' with a space, as in "A xyz", becomes "A" with value "xyz".
                                AllLand(Land.Substring(0, 2).TrimEnd()) = Land.Substring(2)
                            Else
                                ' Entries of one or two characters are used as keys untrimmed and
                                ' never overwrite a value already stored for that key.
                                If Not AllLand.ContainsKey(Land) Then AllLand.Add(Land, Nothing)
                            End If
                        Next
                    End If
                    Return AllLand
                End Get
            End Property

            ''' <summary>
            ''' Returns True unless the date check fails. The check is skipped, keeping True, when
            ''' prüfNotANMDat is set or when land equals lndKombi or lndKombi2 ignoring case.
            ''' Otherwise the land's lower bound comes from landSlDtBer and its upper bound from
            ''' landSlDtAusBer. Each bound, converted by BerDateConvert, is compared with either
            ''' today or anmDate.
            ''' </summary>
            Public Shared Function CheckANMDate(ByVal land As String, ByVal anmDate As Date, ByVal landSlDtBer As String, ByVal landSlDtAusBer As String,
                                                 ByVal prüfNotANMDat As Boolean, ByVal anmDatVRHenTF As Boolean,
                                                 ByVal lndKombi As String,
                                                 ByVal lndKombi2 As String) As Boolean
                Dim result As Boolean = True
                ' String.Equals with OrdinalIgnoreCase treats "de" and "DE" as equal, and it
                ' returns True when both sides are Nothing. So when land and lndKombi are both
                ' Nothing, the check is skipped.
                If Not prüfNotANMDat AndAlso Not String.Equals(land, lndKombi, StringComparison.OrdinalIgnoreCase) AndAlso Not String.Equals(land, lndKombi2, StringComparison.OrdinalIgnoreCase) Then
                    ' Only the second LandAll argument is filled, so just the "¤" list with its
                    ' two-character keys matters. Land must match those keys exactly, since
                    ' dictionary lookup here does no case folding.
                    Dim landSlDt As AllowNullDictionary(Of String, String) = LandAll(Nothing, landSlDtBer)
                    Dim landSlDtAus As AllowNullDictionary(Of String, String) = LandAll(Nothing, landSlDtAusBer)
                    Dim berDt As New BerDateConvert
                    ' A converted bound equal to Date.MinValue fails every "> Date.MinValue" test
                    ' below, so such a bound never causes a failure through those tests.
                    Dim landSlDtv As Date = berDt.ConvertFrom(landSlDt(land))
                    Dim landSlDtAusv As Date = berDt.ConvertFrom(landSlDtAus(land))
                    ' AndAlso binds tighter than OrElse, so this reads as (anmDatVRHenTF AndAlso
                    ' landSlDtv > MinValue) OrElse anmDate = MinValue. With the flag set and a
                    ' lower bound present, or with no anmDate at all, the bounds are checked
                    ' against today; otherwise they are checked against anmDate.
                    If anmDatVRHenTF AndAlso landSlDtv > Date.MinValue OrElse anmDate = Date.MinValue Then
                        ' Against today, the check fails if the lower bound lies after today, or
                        ' if an upper bound exists and lies before today. Both comparisons are
                        ' strict, so a bound equal to today passes, as does an upper bound equal
                        ' to today.
                        If landSlDtv > Date.Today OrElse landSlDtAusv > Date.MinValue AndAlso landSlDtAusv < Date.Today Then 'K070_ANMDATVRHENTF
                            result = False
                        End If
                    Else
                        'anmDate <> Date.MinValue
                        If landSlDtv > anmDate OrElse landSlDtAusv > Date.MinValue AndAlso landSlDtAusv < anmDate Then
                            ' Reached when the lower bound lies after anmDate, or when an upper
                            ' bound exists and lies before it. For example, a lower bound ten days
                            ' after anmDate fails, while bounds equal to anmDate pass.
                            result = False
                        End If
                    End If
                End If
                ' Result starts as True and is set only to False, so any path that skips both
                ' inner tests returns True.
                Return result
            End Function

        End Class

    End Class


    ''' <summary>
    ''' A reference child table of K070 holding one row per parent, as used by K070Row.BLAND_Row. It
    ''' has ten columns: the link columns PKEY, REFPKEY and IDX, and seven value columns that
    ''' K070View mirrors. AZUOSLLAND1Table, AZUOSLLAND2Table and AZUOSLLAND3Table below share this
    ''' exact layout.
    ''' </summary>
    Public Class BLANDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the child key, REFPKEY holds the parent K070 PKEY, and IDX is a position that
        ''' the single-row accessors in K070Row never set.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor used by Clone. It builds the same columns with no parent table
        ''' attached.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BLAND")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from K070Table.CreateChildTables with the parent. Its column setup is the same as
        ''' the protected constructor's, and only the base call differs by passing parentTable.
        ''' </summary>
        Public Sub New(ByVal parentTable As K070Table)
            MyBase.New("BLAND", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones start from the parentless constructor, so a clone has no parent table unless
        ''' InitClone supplies one.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BLANDTable())
        End Function

        ''' <summary>
        ''' Adds the ten columns in declaration order. Row properties locate each column through its
        ''' field, not by position, so reordering these calls does not affect them.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            ' VALUE1 is tagged "GALBETO" and VALUE2 "BULAANZ", each right after it is added.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Me.Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
        End Sub

        ''' <summary>
        ''' Seeds PKEY with the row's RowIdentifier. K070Row.BLAND_Row then overwrites it with a
        ''' GUID string when it creates the row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Each new BLANDRow gets its seeded key before it is returned and before any caller sets
        ''' REFPKEY.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BLANDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BLANDRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports referenceTable, as all six child tables in this file do, in contrast to
        ''' K070Table's magicTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.referenceTable
            End Get
        End Property


        ''' <summary>
        ''' A typed row of BLANDTable. Each property casts _container to BLANDTable to find its
        ''' column, so using the row with another table type throws InvalidCastException.
        ''' </summary>
        Public Class BLANDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BLANDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BLANDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BLANDTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY is the column that the K070Row lookups index on. A BLAND row whose REFPKEY
            ''' is changed is no longer found from its former parent.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BLANDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BLANDTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is never set by K070Row.BLAND_Row, so a BLAND row created there carries whatever
            ''' value the column starts with.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me._container, BLANDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, BLANDTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE receives the raw code whenever K070Row.BLAND changes VALUEDB, and BLAND_DESC
            ''' reads it back.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BLANDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BLANDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BLANDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BLANDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BLANDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BLANDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BLANDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BLANDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB holds the code that K070Row.BLAND reads and compares on write.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BLANDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BLANDTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 and VALUE2 are the columns that K070Row.BLAND empties whenever the code
            ''' changes.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BLANDTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BLANDTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, BLANDTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, BLANDTable).VALUE2Column, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Reference child table for AZUOSLLAND1, with the same ten columns, ColFunction tags, key
    ''' seeding and referenceTable kind as BLANDTable.
    ''' </summary>
    Public Class AZUOSLLAND1Table
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("AZUOSLLAND1")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from K070Table.CreateChildTables. The base receives the name "AZUOSLLAND1", which
        ''' K070Row and K070View use to find this table.
        ''' </summary>
        Public Sub New(ByVal parentTable As K070Table)
            MyBase.New("AZUOSLLAND1", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AZUOSLLAND1Table())
        End Function

        ''' <summary>
        ''' Adds the same columns in the same order as BLANDTable, tagging VALUE1 and VALUE2 right
        ''' after each is added.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            ' Same GALBETO and BULAANZ tags as in BLANDTable. The K070Row.AZUOSLLAND1 setter
            ' clears both columns on a code change.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Me.Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
        End Sub

        ''' <summary>
        ''' Seeds PKEY from RowIdentifier. K070Row.AZUOSLLAND1_Row replaces it with a GUID string
        ''' for rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AZUOSLLAND1Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AZUOSLLAND1Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.referenceTable
            End Get
        End Property


        ''' <summary>
        ''' Typed row of AZUOSLLAND1Table, with properties that cast _container to AZUOSLLAND1Table.
        ''' </summary>
        Public Class AZUOSLLAND1Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As AZUOSLLAND1Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY links the row to its K070 parent and is the key of the index that
            ''' K070Row.AZUOSLLAND1_Row queries.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me._container, AZUOSLLAND1Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, AZUOSLLAND1Table).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB holds the code behind K070Row.AZUOSLLAND1, and the view shows it under the
            ''' name "AZUOSLLAND1".
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND1Table).VALUE2Column, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Reference child table for AZUOSLLAND2, identical in layout and behavior to AZUOSLLAND1Table
    ''' apart from its table name.
    ''' </summary>
    Public Class AZUOSLLAND2Table
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("AZUOSLLAND2")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As K070Table)
            MyBase.New("AZUOSLLAND2", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AZUOSLLAND2Table())
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            ' Tags VALUE1 as GALBETO, matching the other three reference tables. VALUE2 gets
            ' BULAANZ on the next line.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Me.Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
        End Sub

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AZUOSLLAND2Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AZUOSLLAND2Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.referenceTable
            End Get
        End Property


        ''' <summary>
        ''' Typed row of AZUOSLLAND2Table. Its casts bind it to that table type.
        ''' </summary>
        Public Class AZUOSLLAND2Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As AZUOSLLAND2Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me._container, AZUOSLLAND2Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, AZUOSLLAND2Table).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND2Table).VALUE2Column, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Reference child table for AZUOSLLAND3, identical in layout and behavior to AZUOSLLAND1Table
    ''' apart from its table name.
    ''' </summary>
    Public Class AZUOSLLAND3Table
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("AZUOSLLAND3")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As K070Table)
            MyBase.New("AZUOSLLAND3", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AZUOSLLAND3Table())
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            ' Same ColFunction tagging as the other three reference tables.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Me.Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
        End Sub

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AZUOSLLAND3Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AZUOSLLAND3Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.referenceTable
            End Get
        End Property


        ''' <summary>
        ''' Typed row of AZUOSLLAND3Table, with VALUEDB read and written through
        ''' K070Row.AZUOSLLAND3.
        ''' </summary>
        Public Class AZUOSLLAND3Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As AZUOSLLAND3Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me._container, AZUOSLLAND3Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, AZUOSLLAND3Table).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, AZUOSLLAND3Table).VALUE2Column, value)
                End Set
            End Property

        End Class

    End Class


    ''' <summary>
    ''' Reference child table behind K070Row.LastModifiedBy. Besides the link columns and a VALUE
    ''' group, it has an ID group (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB), thirteen columns in
    ''' all. It has no VALUE1 or VALUE2 and sets no ColFunction tags.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        ''' <summary>
        ''' K070Row creates and updates rows of this table without touching the ID group columns,
        ''' and it writes only VALUEDB and VALUE.
        ''' </summary>
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from K070Table.CreateChildTables with the parent. It repeats the protected
        ''' constructor's column setup.
        ''' </summary>
        Public Sub New(ByVal parentTable As K070Table)
            MyBase.New("USERDATAENIDBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable())
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(IDColumn)
            Me.Columns.Add(IDFICColumn)
            Me.Columns.Add(IDQMODEColumn)
            Me.Columns.Add(IDINFOCONDPARAMColumn)
            Me.Columns.Add(IDDBColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Seeds PKEY from RowIdentifier. K070Row.USERDATAENIDBER_Row overwrites it with a GUID
        ''' string for rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.referenceTable
            End Get
        End Property


        ''' <summary>
        ''' Typed row of USERDATAENIDBERTable, with one property per column, each cast to that table
        ''' type.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDDB exists here, but K070Row looks up this table only by REFPKEY, not by IDDB.
            ''' </summary>
            Public Property IDDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the value that K070Row.LastModifiedBy reads and compares before writing.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class


    ''' <summary>
    ''' Reference child table behind K070Row.Author, with the same thirteen columns and behavior as
    ''' USERDATAENIDBERTable apart from its table name.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Called from K070Table.CreateChildTables. The base receives the name "USERDATZUIDBER",
        ''' which K070Row uses for lookup.
        ''' </summary>
        Public Sub New(ByVal parentTable As K070Table)
            MyBase.New("USERDATZUIDBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable())
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(IDColumn)
            Me.Columns.Add(IDFICColumn)
            Me.Columns.Add(IDQMODEColumn)
            Me.Columns.Add(IDINFOCONDPARAMColumn)
            Me.Columns.Add(IDDBColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Seeds PKEY from RowIdentifier. K070Row.USERDATZUIDBER_Row overwrites it with a GUID
        ''' string for rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.referenceTable
            End Get
        End Property


        ''' <summary>
        ''' Typed row of USERDATZUIDBERTable, with properties cast to that table type.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the value that K070Row.Author reads, compares and mirrors into VALUE.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class K070RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' K070RowView rows belong to a K070View. Each property casts _container to K070View and
        ''' reads or writes through that view's column property. The DisplayName attributes drop the
        ''' K070_ prefix for K070 columns and rename two columns per reference table: VALUE as
        ''' "&lt;table&gt;_DESC" and VALUEDB as the bare table name. Those names match the K070Row
        ''' properties that read the same columns.
        ''' </summary>
        <System.ComponentModel.DisplayName("ABKDATUM")>
        Public Property K070_ABKDATUM As Date
            Get
                Return Me.[Get](Of Date)(DirectCast(Me._container, K070View).K070_ABKDATUMColumn)
            End Get
            Set(ByVal value As Date)
                Me.[Set](Of Date)(DirectCast(Me._container, K070View).K070_ABKDATUMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Integer view property. Its backing view column was created with 0 as its fourth value.
        ''' </summary>
        <System.ComponentModel.DisplayName("ANMDATVRHENTF")>
        Public Property K070_ANMDATVRHENTF As Integer
            Get
                Return Me.[Get](Of Integer)(DirectCast(Me._container, K070View).K070_ANMDATVRHENTFColumn)
            End Get
            Set(ByVal value As Integer)
                Me.[Set](Of Integer)(DirectCast(Me._container, K070View).K070_ANMDATVRHENTFColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BEZEICHNUNG")>
        Public Property K070_BEZEICHNUNG As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).K070_BEZEICHNUNGColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).K070_BEZEICHNUNGColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DATUMÄN1")>
        Public Property K070_DATUMÄN1 As Date
            Get
                Return Me.[Get](Of Date)(DirectCast(Me._container, K070View).K070_DATUMÄN1Column)
            End Get
            Set(ByVal value As Date)
                Me.[Set](Of Date)(DirectCast(Me._container, K070View).K070_DATUMÄN1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DATUMÄN2")>
        Public Property K070_DATUMÄN2 As Date
            Get
                Return Me.[Get](Of Date)(DirectCast(Me._container, K070View).K070_DATUMÄN2Column)
            End Get
            Set(ByVal value As Date)
                Me.[Set](Of Date)(DirectCast(Me._container, K070View).K070_DATUMÄN2Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DATUMÄN3")>
        Public Property K070_DATUMÄN3 As Date
            Get
                Return Me.[Get](Of Date)(DirectCast(Me._container, K070View).K070_DATUMÄN3Column)
            End Get
            Set(ByVal value As Date)
                Me.[Set](Of Date)(DirectCast(Me._container, K070View).K070_DATUMÄN3Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DATUMZU")>
        Public Property K070_DATUMZU As Date
            Get
                Return Me.[Get](Of Date)(DirectCast(Me._container, K070View).K070_DATUMZUColumn)
            End Get
            Set(ByVal value As Date)
                Me.[Set](Of Date)(DirectCast(Me._container, K070View).K070_DATUMZUColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LNDKOMBI")>
        Public Property K070_LNDKOMBI As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).K070_LNDKOMBIColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).K070_LNDKOMBIColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LNDKOMBI2")>
        Public Property K070_LNDKOMBI2 As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).K070_LNDKOMBI2Column)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).K070_LNDKOMBI2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Exposes the view column bound to K070's key column under the display name "PKEY".
        ''' </summary>
        <System.ComponentModel.DisplayName("PKEY")>
        Public Property K070_PKEY As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).K070_PKEYColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).K070_PKEYColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PRÜFNOTANMDAT")>
        Public Property K070_PRÜFNOTANMDAT As Integer
            Get
                Return Me.[Get](Of Integer)(DirectCast(Me._container, K070View).K070_PRÜFNOTANMDATColumn)
            End Get
            Set(ByVal value As Integer)
                Me.[Set](Of Integer)(DirectCast(Me._container, K070View).K070_PRÜFNOTANMDATColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERÄN1")>
        Public Property K070_USERÄN1 As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).K070_USERÄN1Column)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).K070_USERÄN1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERÄN2")>
        Public Property K070_USERÄN2 As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).K070_USERÄN2Column)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).K070_USERÄN2Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERÄN3")>
        Public Property K070_USERÄN3 As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).K070_USERÄN3Column)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).K070_USERÄN3Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERZU")>
        Public Property K070_USERZU As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).K070_USERZUColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).K070_USERZUColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE is shown as "AZUOSLLAND1_DESC", the same name and column as the
        ''' K070Row.AZUOSLLAND1_DESC property.
        ''' </summary>
        <System.ComponentModel.DisplayName("AZUOSLLAND1_DESC")>
        Public Property AZUOSLLAND1_VALUE As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND1_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND1_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND1_VALUE1")>
        Public Property AZUOSLLAND1_VALUE1 As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND1_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND1_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND1_VALUE2")>
        Public Property AZUOSLLAND1_VALUE2 As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND1_VALUE2Column)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND1_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB is shown as "AZUOSLLAND1", matching the K070Row property that stores the code
        ''' there.
        ''' </summary>
        <System.ComponentModel.DisplayName("AZUOSLLAND1")>
        Public Property AZUOSLLAND1_VALUEDB As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND1_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND1_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND1_VALUEFIC")>
        Public Property AZUOSLLAND1_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND1_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND1_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND1_VALUEINFOCONDPARAM")>
        Public Property AZUOSLLAND1_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND1_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND1_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND1_VALUEQMODE")>
        Public Property AZUOSLLAND1_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND1_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND1_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "AZUOSLLAND2_DESC", following the AZUOSLLAND1 naming for VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("AZUOSLLAND2_DESC")>
        Public Property AZUOSLLAND2_VALUE As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND2_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND2_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND2_VALUE1")>
        Public Property AZUOSLLAND2_VALUE1 As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND2_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND2_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND2_VALUE2")>
        Public Property AZUOSLLAND2_VALUE2 As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND2_VALUE2Column)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND2_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "AZUOSLLAND2", the code column of that reference table.
        ''' </summary>
        <System.ComponentModel.DisplayName("AZUOSLLAND2")>
        Public Property AZUOSLLAND2_VALUEDB As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND2_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND2_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND2_VALUEFIC")>
        Public Property AZUOSLLAND2_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND2_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND2_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND2_VALUEINFOCONDPARAM")>
        Public Property AZUOSLLAND2_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND2_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND2_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND2_VALUEQMODE")>
        Public Property AZUOSLLAND2_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND2_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND2_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "AZUOSLLAND3_DESC", backed by AZUOSLLAND3.VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("AZUOSLLAND3_DESC")>
        Public Property AZUOSLLAND3_VALUE As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND3_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND3_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND3_VALUE1")>
        Public Property AZUOSLLAND3_VALUE1 As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND3_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND3_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND3_VALUE2")>
        Public Property AZUOSLLAND3_VALUE2 As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND3_VALUE2Column)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND3_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "AZUOSLLAND3", backed by AZUOSLLAND3.VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("AZUOSLLAND3")>
        Public Property AZUOSLLAND3_VALUEDB As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND3_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND3_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND3_VALUEFIC")>
        Public Property AZUOSLLAND3_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND3_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND3_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND3_VALUEINFOCONDPARAM")>
        Public Property AZUOSLLAND3_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND3_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND3_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AZUOSLLAND3_VALUEQMODE")>
        Public Property AZUOSLLAND3_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND3_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).AZUOSLLAND3_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' BLAND.VALUE is shown as "BLAND_DESC", the same column K070Row.BLAND_DESC reads.
        ''' </summary>
        <System.ComponentModel.DisplayName("BLAND_DESC")>
        Public Property BLAND_VALUE As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).BLAND_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).BLAND_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BLAND_VALUE1")>
        Public Property BLAND_VALUE1 As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).BLAND_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).BLAND_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BLAND_VALUE2")>
        Public Property BLAND_VALUE2 As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).BLAND_VALUE2Column)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).BLAND_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' BLAND.VALUEDB is shown as "BLAND", the column the K070Row.BLAND setter compares before
        ''' it clears VALUE1 and VALUE2.
        ''' </summary>
        <System.ComponentModel.DisplayName("BLAND")>
        Public Property BLAND_VALUEDB As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).BLAND_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).BLAND_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BLAND_VALUEFIC")>
        Public Property BLAND_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).BLAND_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).BLAND_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BLAND_VALUEINFOCONDPARAM")>
        Public Property BLAND_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).BLAND_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).BLAND_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Last of the 43 row view properties, one for each column that CreateColumns adds to the
        ''' view.
        ''' </summary>
        <System.ComponentModel.DisplayName("BLAND_VALUEQMODE")>
        Public Property BLAND_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(DirectCast(Me._container, K070View).BLAND_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(DirectCast(Me._container, K070View).BLAND_VALUEQMODEColumn, value)
            End Set
        End Property

    End Class

End Class

End Namespace
