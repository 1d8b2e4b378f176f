' Builds a typed in-memory model for records under a P5AKTE parent: a BV_RT_TAXLITYPBER table
' whose PKEY is linked to the REFPKEY of seven single-value child tables, plus a flattened view
' over those children. The public table constructor creates the children first and then one
' relation per child. The table's row class finds or creates the one child row per table and reads
' or writes its VALUEDB and VALUE columns. The view copies the five string columns of every child
' into 35 view columns with prefixed names, and the row view exposes them as properties.
' CreateColumns can only run once the seven child tables are in _tables under their own names.
Imports PatConstants

Imports DatH = ObroFen.Data


Namespace BaseTypes.PW.AKTE


  Partial Public Class BV_RT_TAXLITYPBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View column over the VALUE column of the RT_TAXLITYPBER child table, exposed under the
    ''' prefixed name RT_TAXLITYPBER_VALUE. It stays Nothing until CreateColumns assigns it. The
    ''' same VALUE column is what the row property RT_TAXLITYP_DESC returns.
    ''' </summary>
    Protected _RT_TAXLITYPBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Mirrors VALUEFIC of the RT_TAXLITYPBER child; unlike VALUE and VALUEDB, the row class's
    ''' RT_TAXLITYP setter never touches this column.
    ''' </summary>
    Protected _RT_TAXLITYPBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Mirrors VALUEQMODE of the RT_TAXLITYPBER child, another column that the RT_TAXLITYP setter
    ''' leaves unchanged.
    ''' </summary>
    Protected _RT_TAXLITYPBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Mirrors VALUEINFOCONDPARAM of the RT_TAXLITYPBER child. Like VALUEFIC and VALUEQMODE, it is
    ''' reachable only through this view, the row view or the child row's own property.
    ''' </summary>
    Protected _RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Mirrors VALUEDB of the RT_TAXLITYPBER child, the column that RT_TAXLITYP reads and compares
    ''' before it writes. The row view labels it with the bare table name.
    ''' </summary>
    Protected _RT_TAXLITYPBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The RT_TAXLISTABER group repeats the five-column pattern for the second child table. VALUEDB
    ''' here carries the data of RT_TAXLISTA and VALUE that of RT_TAXLISTA_DESC.
    ''' </summary>
    Protected _RT_TAXLISTABER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLISTABER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLISTABER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLISTABER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLISTABER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The RT_TAXLIANLBER group, third in order; its VALUEDB and VALUE columns correspond to
    ''' RT_TAXLIANL and RT_TAXLIANL_DESC on the table row.
    ''' </summary>
    Protected _RT_TAXLIANLBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLIANLBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLIANLBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLIANLBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The RT_TAXLIFÄLLBER group. Its field, table and string names all contain the letter Ä, so
    ''' the string keys in CreateColumns and CreateRelation must spell it identically or the lookups
    ''' will not match.
    ''' </summary>
    Protected _RT_TAXLIFÄLLBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLIFÄLLBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLIFÄLLBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLIFÄLLBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The RT_TAXLISTUBER group; its VALUEDB and VALUE columns correspond to RT_TAXLISTU and
    ''' RT_TAXLISTU_DESC.
    ''' </summary>
    Protected _RT_TAXLISTUBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLISTUBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLISTUBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLISTUBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The RT_TAXLISUDBER group; its VALUEDB and VALUE columns correspond to RT_TAXLISUD and
    ''' RT_TAXLISUD_DESC.
    ''' </summary>
    Protected _RT_TAXLISUDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLISUDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLISUDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLISUDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The seventh and last group. CreateColumns fills these five fields last, so they are also the
    ''' last five of the 35 view columns.
    ''' </summary>
    Protected _RT_TAXLIBEASTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLIBEASTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLIBEASTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_TAXLIBEASTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Root constructor: builds the view over a whole BV_RT_TAXLITYPBERTable with no parent row,
    ''' which is the case CreateView picks when it gets no parent row. All five constructors pass
    ''' the base the same view name, P5AKTE_BV_RT_TAXLITYPBER, and differ only in where the rows
    ''' come from.
    ''' </summary>
    Public Sub New(ByVal mt As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
        MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", mt)
    End Sub

    ''' <summary>
    ''' Builds a view limited by a parent P5AKTE row view and the relation that joins it to this
    ''' table. CreateView selects this overload when the parent row is a P5AKTERowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, but for a plain P5AKTERow table row rather than its row view. VB
    ''' picks among these overloads by the static parameter type, which is why CreateView casts
    ''' before each call.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a row view of this same view type as the parent, so a view of this table can be
    ''' nested under one of its own rows through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Counterpart of the previous overload for a plain BV_RT_TAXLITYPBERRow. All four parent-row
    ''' overloads forward parentRow and relation to the base unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_RT_TAXLITYPBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view's 35 columns, five per child table, each wrapping one column of a child
    ''' table looked up by name in _tables. If a lookup yields Nothing, CType gives Nothing and the
    ''' first VALUEColumn access on that local throws a NullReferenceException.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The key must equal the name that RT_TAXLITYPBERTable passes to its base. The cast to the
        ' concrete class makes the typed column fields reachable, and it throws
        ' InvalidCastException if a different table type is stored under this key.
        Dim typTable As BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable = CType(_tables.Value("RT_TAXLITYPBER"), BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable)
        Dim staTable As BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable = CType(_tables.Value("RT_TAXLISTABER"), BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable)
        Dim anlTable As BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable = CType(_tables.Value("RT_TAXLIANLBER"), BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable)
        ' The key and the local both carry the letter Ä. The key must be spelled exactly as in
        ' RT_TAXLIFÄLLBERTable's constructor for the lookup to find the table.
        Dim fällTable As BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable = CType(_tables.Value("RT_TAXLIFÄLLBER"), BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable)
        Dim stuTable As BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable = CType(_tables.Value("RT_TAXLISTUBER"), BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable)
        Dim sudTable As BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable = CType(_tables.Value("RT_TAXLISUDBER"), BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable)
        Dim beastTable As BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable = CType(_tables.Value("RT_TAXLIBEASTBER"), BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable)
        ' Every view column takes the child's table name as a prefix, because all seven children
        ' name their columns identically (VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM,
        ' VALUEDB); without the prefix the names would collide. The source argument ties the view
        ' column to typTable's own column object. The two trailing Nothing arguments are the same
        ' for all 35 columns.
        _RT_TAXLITYPBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUE", typTable.VALUEColumn, Nothing, Nothing)
        ' Each column is added right after it is created, so this order is the order in which the
        ' method adds columns. For each child the order is VALUE, VALUEFIC, VALUEQMODE,
        ' VALUEINFOCONDPARAM, VALUEDB, and the tables follow as TYPBER, STABER, ANLBER, FÄLLBER,
        ' STUBER, SUDBER, BEASTBER. For example, RT_TAXLISTABER_VALUE is the sixth column this
        ' method adds.
        MyBase.Columns.Add(_RT_TAXLITYPBER_VALUEColumn)
        _RT_TAXLITYPBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEFIC", typTable.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLITYPBER_VALUEFICColumn)
        _RT_TAXLITYPBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEQMODE", typTable.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLITYPBER_VALUEQMODEColumn)
        _RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEINFOCONDPARAM", typTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn)
        ' RT_TAXLITYPBER_VALUEDB is the fifth column added. Its source is the column that the
        ' table row's RT_TAXLITYP property reads.
        _RT_TAXLITYPBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEDB", typTable.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLITYPBER_VALUEDBColumn)
        ' Second group, taken from staTable. The same five source column names with the
        ' RT_TAXLISTABER_ prefix become the sixth to tenth columns added here.
        _RT_TAXLISTABER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISTABER_VALUE", staTable.VALUEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISTABER_VALUEColumn)
        _RT_TAXLISTABER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEFIC", staTable.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISTABER_VALUEFICColumn)
        _RT_TAXLISTABER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEQMODE", staTable.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISTABER_VALUEQMODEColumn)
        _RT_TAXLISTABER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEINFOCONDPARAM", staTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISTABER_VALUEINFOCONDPARAMColumn)
        _RT_TAXLISTABER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEDB", staTable.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISTABER_VALUEDBColumn)
        ' Third group, taken from anlTable: the eleventh to fifteenth columns added, all prefixed
        ' RT_TAXLIANLBER_.
        _RT_TAXLIANLBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUE", anlTable.VALUEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLIANLBER_VALUEColumn)
        _RT_TAXLIANLBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEFIC", anlTable.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLIANLBER_VALUEFICColumn)
        _RT_TAXLIANLBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEQMODE", anlTable.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLIANLBER_VALUEQMODEColumn)
        _RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEINFOCONDPARAM", anlTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn)
        _RT_TAXLIANLBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEDB", anlTable.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLIANLBER_VALUEDBColumn)
        ' Fourth group, taken from fällTable: the sixteenth to twentieth columns. The Ä in the
        ' prefix becomes part of each view column name, so code that looks these columns up by
        ' name must use it too.
        _RT_TAXLIFÄLLBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUE", fällTable.VALUEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLIFÄLLBER_VALUEColumn)
        _RT_TAXLIFÄLLBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEFIC", fällTable.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLIFÄLLBER_VALUEFICColumn)
        _RT_TAXLIFÄLLBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEQMODE", fällTable.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLIFÄLLBER_VALUEQMODEColumn)
        _RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEINFOCONDPARAM", fällTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn)
        _RT_TAXLIFÄLLBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEDB", fällTable.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLIFÄLLBER_VALUEDBColumn)
        ' Fifth group, taken from stuTable: the twenty-first to twenty-fifth columns, prefixed
        ' RT_TAXLISTUBER_.
        _RT_TAXLISTUBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUE", stuTable.VALUEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISTUBER_VALUEColumn)
        _RT_TAXLISTUBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEFIC", stuTable.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISTUBER_VALUEFICColumn)
        _RT_TAXLISTUBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEQMODE", stuTable.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISTUBER_VALUEQMODEColumn)
        _RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEINFOCONDPARAM", stuTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn)
        _RT_TAXLISTUBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEDB", stuTable.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISTUBER_VALUEDBColumn)
        ' Sixth group, taken from sudTable: the twenty-sixth to thirtieth columns, prefixed
        ' RT_TAXLISUDBER_.
        _RT_TAXLISUDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUE", sudTable.VALUEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISUDBER_VALUEColumn)
        _RT_TAXLISUDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEFIC", sudTable.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISUDBER_VALUEFICColumn)
        _RT_TAXLISUDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEQMODE", sudTable.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISUDBER_VALUEQMODEColumn)
        _RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEINFOCONDPARAM", sudTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn)
        _RT_TAXLISUDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEDB", sudTable.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLISUDBER_VALUEDBColumn)
        ' Seventh group, taken from beastTable: the thirty-first to thirty-fifth columns, prefixed
        ' RT_TAXLIBEASTBER_.
        _RT_TAXLIBEASTBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUE", beastTable.VALUEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLIBEASTBER_VALUEColumn)
        _RT_TAXLIBEASTBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEFIC", beastTable.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLIBEASTBER_VALUEFICColumn)
        _RT_TAXLIBEASTBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEQMODE", beastTable.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLIBEASTBER_VALUEQMODEColumn)
        _RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEINFOCONDPARAM", beastTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn)
        _RT_TAXLIBEASTBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEDB", beastTable.VALUEDBColumn, Nothing, Nothing)
        ' Last of the 35 additions. Until a field has been assigned above, its accessor below
        ' returns Nothing, and the row view property that reads it through that accessor has no
        ' column to work with.
        MyBase.Columns.Add(_RT_TAXLIBEASTBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Read-only accessors for the view columns that CreateColumns stored. BV_RT_TAXLITYPBERRowView
    ''' casts its container to this view and passes these columns to Get and Set, so each row view
    ''' property depends on the matching accessor here.
    ''' </summary>
    Public ReadOnly Property RT_TAXLITYPBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLITYPBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLITYPBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLITYPBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLITYPBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLITYPBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the view column over the RT_TAXLITYPBER child's VALUEDB; the row view's
    ''' RT_TAXLITYPBER_VALUEDB reads and writes through it.
    ''' </summary>
    Public ReadOnly Property RT_TAXLITYPBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLITYPBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' The RT_TAXLISTABER accessors start here. They follow the same VALUE, VALUEFIC, VALUEQMODE,
    ''' VALUEINFOCONDPARAM, VALUEDB order as the fields.
    ''' </summary>
    Public ReadOnly Property RT_TAXLISTABER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISTABER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLISTABER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISTABER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLISTABER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISTABER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLISTABER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISTABER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLISTABER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISTABER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' The RT_TAXLIANLBER accessors start here; each returns the field that CreateColumns built
    ''' from anlTable.
    ''' </summary>
    Public ReadOnly Property RT_TAXLIANLBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIANLBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLIANLBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIANLBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLIANLBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIANLBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLIANLBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIANLBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' The RT_TAXLIFÄLLBER accessors start here. Their property names contain Ä, like the row view
    ''' properties that call them.
    ''' </summary>
    Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIFÄLLBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIFÄLLBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIFÄLLBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIFÄLLBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' The RT_TAXLISTUBER accessors start here; each returns the field built from stuTable.
    ''' </summary>
    Public ReadOnly Property RT_TAXLISTUBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISTUBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLISTUBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISTUBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLISTUBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISTUBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLISTUBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISTUBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' The RT_TAXLISUDBER accessors start here; each returns the field built from sudTable.
    ''' </summary>
    Public ReadOnly Property RT_TAXLISUDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISUDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLISUDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISUDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLISUDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISUDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLISUDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLISUDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' The RT_TAXLIBEASTBER accessors, the last group, start here; each returns the field built
    ''' from beastTable.
    ''' </summary>
    Public ReadOnly Property RT_TAXLIBEASTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIBEASTBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLIBEASTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIBEASTBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLIBEASTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIBEASTBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Last accessor. It returns the view column behind the row view's RT_TAXLIBEASTBER_VALUEDB,
    ''' whose source is the same VALUEDB column that the table row's RT_TAXLIBEAST property uses.
    ''' </summary>
    Public ReadOnly Property RT_TAXLIBEASTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _RT_TAXLIBEASTBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps each inner table row in a BV_RT_TAXLITYPBERRowView bound to this view. The CType
    ''' throws InvalidCastException if the inner row is not a BV_RT_TAXLITYPBERRow, so this view
    ''' only accepts rows from BV_RT_TAXLITYPBERTable.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView(Me, CType(innerRow, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow))
    End Function

    ''' <summary>
    ''' Reports the row view class, the same type NewRow creates, so code that reads RowType agrees
    ''' with the rows NewRow hands out.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView)
        End Get
    End Property


#Region "Table class"
    ''' <summary>
    ''' The table under a P5AKTE parent, with one row per record whose PKEY joins the REFPKEY of
    ''' seven child tables. The public constructor builds the children and relations, and the nested
    ''' row class gives single-value access to each child.
    ''' </summary>
    Public Class BV_RT_TAXLITYPBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Integer column declared with 0. No code in this file sets it when creating rows; only a
        ''' caller writing the row's IDX property changes it.
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' The primary key. InitRow fills it when a row is created, and the seven relations and
        ''' every child lookup in the row class match child REFPKEY values against it.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' A key string stored on this row. The relations set up in this class use only PKEY on
        ''' this side, so REFPKEY plays no part in the child links built here.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

        '*
        'Konstruktor für Tabelle BV_RT_TAXLITYPBER für DataSets
        '*
        Protected Sub New()
            ' The constructor Clone uses. It sets up only the name and the three columns, with no
            ' child tables and no relations.
            MyBase.New("BV_RT_TAXLITYPBER")
            AddColumns()
            ' InitClass runs last in both constructors, after the columns and, in the public
            ' constructor, the children and relations are in place.
            InitClass()
        End Sub

        '*
        'Konstruktor für Tabelle BV_RT_TAXLITYPBER
        '* <param name="parentTable>ParentTabelle P5AKTETable</param>
        '*
        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            ' Builds the full structure under a P5AKTE parent table in this order: own columns,
            ' then the seven child tables, then one relation per child, then InitClass.
            MyBase.New("BV_RT_TAXLITYPBER", parentTable)
            AddColumns()
            ' The children must exist before the CreateRelation calls below, because each call
            ' looks up the child's REFPKEY column through Me.Column by the child table's name.
            CreateChildTables()
            ' Links PKEY here to REFPKEY of RT_TAXLITYPBER. Each relation name joins this table's
            ' name and the child's name with an underscore, a pattern all seven calls follow. The
            ' final True is passed identically in every call.
            CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLITYPBER", Me.Columns.Column("PKEY"), Me.Column("RT_TAXLITYPBER", "REFPKEY"), True)
            CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLISTABER", Me.Columns.Column("PKEY"), Me.Column("RT_TAXLISTABER", "REFPKEY"), True)
            CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLIANLBER", Me.Columns.Column("PKEY"), Me.Column("RT_TAXLIANLBER", "REFPKEY"), True)
            ' The relation name and child name in this call contain Ä and must match the name
            ' RT_TAXLIFÄLLBERTable passes to its base.
            CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLIFÄLLBER", Me.Columns.Column("PKEY"), Me.Column("RT_TAXLIFÄLLBER", "REFPKEY"), True)
            CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLISTUBER", Me.Columns.Column("PKEY"), Me.Column("RT_TAXLISTUBER", "REFPKEY"), True)
            CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLISUDBER", Me.Columns.Column("PKEY"), Me.Column("RT_TAXLISUDBER", "REFPKEY"), True)
            ' Seventh and last relation. After it, every child table created in CreateChildTables
            ' is linked from PKEY.
            CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLIBEASTBER", Me.Columns.Column("PKEY"), Me.Column("RT_TAXLIBEASTBER", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns a fresh table of the same class built with the protected constructor. It has the
        ''' three columns and copies of Expressions and ExtendedProperties, but no parent, no child
        ''' tables and no relations, and no rows are copied.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable()
            MyBase.Expressions.CopyTo(cln.Expressions)
            MyBase.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

        ''' <summary>
        ''' Adds the columns in the order IDX, PKEY, REFPKEY. The child tables use a different
        ''' order: PKEY, REFPKEY, IDX, then the value columns.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
        End Sub

        '*****
        '* CreateChildTables
        '* Erstellen aller Child Tabellen
        ' ****
        Protected Overridable Sub CreateChildTables()
            ' Creates the seven child tables with Me as parent. The children are later reached
            ' only by name, through Me.Column, GetSafeChildTableProperties and _tables. An
            ' override must therefore still create tables under all seven names, because the
            ' constructor's CreateRelation calls look each one up right afterwards.
            Dim RT_TAXLITYPBER As New BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable(Me)
            Dim RT_TAXLISTABER As New BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable(Me)
            Dim RT_TAXLIANLBER As New BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable(Me)
            Dim RT_TAXLIFÄLLBER As New BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable(Me)
            Dim RT_TAXLISTUBER As New BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable(Me)
            Dim RT_TAXLISUDBER As New BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable(Me)
            Dim RT_TAXLIBEASTBER As New BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable(Me)
        End Sub

        ''' <summary>
        ''' Picks the view constructor that matches the runtime type of parentRow, casting it so the
        ''' right overload binds.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Dim view As ObroFen.Data.ModelView
            ' No parent row gives a view over the whole table.
            If parentRow Is Nothing Then
                view = New BV_RT_TAXLITYPBERView(Me)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                view = New BV_RT_TAXLITYPBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                view = New BV_RT_TAXLITYPBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView Then
                view = New BV_RT_TAXLITYPBERView(CType(parentRow, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow Then
                view = New BV_RT_TAXLITYPBERView(CType(parentRow, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow), parentRelation)
            Else
                ' Any other row type goes to the base implementation. For example, a row from one
                ' of the seven child tables matches none of the four checks and ends up here.
                view = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return view
        End Function

        ''' <summary>
        ''' Sets the primary key column of a new row to the base-provided RowIdentifier and returns
        ''' the same row, so a row from NewRow already has a key before anyone adds it.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a BV_RT_TAXLITYPBERRow bound to this table and passes it through InitRow. The
        ''' row is not added to the table here; that is up to the caller.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow(Me))
        End Function

        ''' <summary>
        ''' Reports the nested row class, the same type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as a BVTable, while each of the seven child tables reports RTTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.BVTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row of BV_RT_TAXLITYPBERTable. Besides IDX, PKEY and REFPKEY, it offers three
        ''' properties for each child table: a _Row property that finds or creates the one child row
        ''' linked by PKEY, a plain property that reads and writes that child's VALUEDB, and a _DESC
        ''' property that reads its VALUE.
        ''' </summary>
        Public Class BV_RT_TAXLITYPBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Binds the row to its table. The accessors below cast _container back to
            ''' BV_RT_TAXLITYPBERTable to reach the column objects, so the row must belong to that
            ''' table.
            ''' </summary>
            Public Sub New(ByVal table As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Reads and writes IDX through the table's IDXColumn; nothing in this class uses IDX
            ''' for lookups.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Key of this row; every child _Row getter searches the child's REFPKEY for this
            ''' value. Changing PKEY after child rows exist makes those getters miss the old
            ''' children and create new ones under the new key.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Plain access to REFPKEY; none of the child lookups in this class uses it.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Finds or creates the RT_TAXLITYPBER child of this row. Reading it has a side effect:
            ''' when no child row has REFPKEY equal to this row's PKEY, one is created, keyed and
            ''' added to the child table. When several rows match, only the first one the index
            ''' returns is used.
            ''' </summary>
            Public ReadOnly Property RT_TAXLITYPBER_Row As BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable.RT_TAXLITYPBERRow
                Get
                    Dim row As BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable.RT_TAXLITYPBERRow
                    ' Gets the child table by its name through the base helper and casts it to the
                    ' concrete class, so that REFPKEYColumn and the typed row are available.
                    Dim childTable As BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable = CType(MyBase.GetSafeChildTableProperties("RT_TAXLITYPBER"), BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable)
                    ' Asks the child table's index over REFPKEY for the rows whose REFPKEY equals
                    ' this row's PKEY. The two one-element arrays list the key columns and the
                    ' matching values in the same order.
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    ' A count of zero means this row has no child in RT_TAXLITYPBER yet.
                    If rows.Count <> 0 Then
                        ' If several rows match, the first one in the collection is returned and
                        ' the others are ignored.
                        row = CType(rows(0), BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable.RT_TAXLITYPBERRow)
                    Else
                        ' The child table's NewRow already passes the row through its InitRow,
                        ' which fills the primary key column from RowIdentifier.
                        row = CType(childTable.NewRow(), BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable.RT_TAXLITYPBERRow)
                        ' The child's PKEY is then replaced by a new GUID formatted with N, which
                        ' is 32 hexadecimal digits without hyphens.
                        row.PKEY = System.Guid.NewGuid().ToString("N")
                        ' Setting REFPKEY to this row's PKEY is what lets the lookup above find
                        ' this child on the next call; without it, each read would create yet
                        ' another row.
                        row.REFPKEY = PKEY
                        ' The row must be added to the child table for later lookups through the
                        ' table's index to find it. Before this call it exists only as the local
                        ' object.
                        childTable.AddRow(row)
                    End If
                    ' Returns the found or new row; the value properties below use it for both
                    ' reading and writing.
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Access to the RT_TAXLITYPBER child's VALUEDB. Both get and set go through
            ''' RT_TAXLITYPBER_Row, so even a read creates the child when it is missing.
            ''' </summary>
            Public Property RT_TAXLITYP As String
                Get
                    ' For a child just created by the getter, this returns whatever the fresh row
                    ' holds for VALUEDB, a column declared with Nothing.
                    Return RT_TAXLITYPBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' The With block evaluates RT_TAXLITYPBER_Row once, so a single set performs
                    ' at most one find-or-create.
                    With RT_TAXLITYPBER_Row
                        ' Writes only when Compare.String returns False for the stored VALUEDB and
                        ' the new value, so assigning a value it reports as equal changes nothing.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            ' VALUEDB and VALUE receive the same string. For example, after
                            ' RT_TAXLITYP is set to X over a different stored value, both
                            ' RT_TAXLITYP and RT_TAXLITYP_DESC return X until something writes
                            ' VALUE separately.
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the same child row. The setter above keeps it equal to VALUEDB, but
            ''' the child row's own VALUE property or the view can change it independently.
            ''' </summary>
            Public ReadOnly Property RT_TAXLITYP_DESC As String
                Get
                    Return RT_TAXLITYPBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-create as RT_TAXLITYPBER_Row, for RT_TAXLISTABER. Worked case: for a
            ''' row with PKEY P and no child here, the first read finds zero rows, then creates one
            ''' with a fresh 32-digit GUID as PKEY and REFPKEY P and adds it. A second read finds
            ''' that row and returns it.
            ''' </summary>
            Public ReadOnly Property RT_TAXLISTABER_Row As BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable.RT_TAXLISTABERRow
                Get
                    Dim row As BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable.RT_TAXLISTABERRow
                    Dim childTable As BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable = CType(MyBase.GetSafeChildTableProperties("RT_TAXLISTABER"), BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable)
                    ' The index is requested on the REFPKEYColumn of RT_TAXLISTABER itself, so
                    ' each child table answers from its own lookup.
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = CType(rows(0), BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable.RT_TAXLISTABERRow)
                    Else
                        row = CType(childTable.NewRow(), BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable.RT_TAXLISTABERRow)
                        row.PKEY = System.Guid.NewGuid().ToString("N")
                        ' REFPKEY P links the new child back to this row for later reads.
                        row.REFPKEY = PKEY
                        childTable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Reads or writes the RT_TAXLISTABER child's VALUEDB, writing VALUE along with it. A
            ''' read on a row without this child adds one to RT_TAXLISTABER as a side effect.
            ''' </summary>
            Public Property RT_TAXLISTA As String
                Get
                    Return RT_TAXLISTABER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With RT_TAXLISTABER_Row
                        ' If Compare.String returns True, neither VALUEDB nor VALUE is touched.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the RT_TAXLISTABER child. The view exposes the same source column as
            ''' RT_TAXLISTABER_VALUE, labelled RT_TAXLISTABER_DESC.
            ''' </summary>
            Public ReadOnly Property RT_TAXLISTA_DESC As String
                Get
                    Return RT_TAXLISTABER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the RT_TAXLIANLBER child, keyed the same way: this row's PKEY
            ''' against the child's REFPKEY.
            ''' </summary>
            Public ReadOnly Property RT_TAXLIANLBER_Row As BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable.RT_TAXLIANLBERRow
                Get
                    Dim row As BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable.RT_TAXLIANLBERRow
                    Dim childTable As BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable = CType(MyBase.GetSafeChildTableProperties("RT_TAXLIANLBER"), BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable)
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = CType(rows(0), BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable.RT_TAXLIANLBERRow)
                    Else
                        row = CType(childTable.NewRow(), BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable.RT_TAXLIANLBERRow)
                        ' Each child created here gets its own newly generated GUID, so the key
                        ' InitRow gave it does not survive.
                        row.PKEY = System.Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        childTable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Reads or writes the RT_TAXLIANLBER child's VALUEDB, and VALUE on a change. Repeating
            ''' the current value writes nothing.
            ''' </summary>
            Public Property RT_TAXLIANL As String
                Get
                    Return RT_TAXLIANLBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With RT_TAXLIANLBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the RT_TAXLIANLBER child; reading it also creates the child if it is
            ''' missing.
            ''' </summary>
            Public ReadOnly Property RT_TAXLIANL_DESC As String
                Get
                    Return RT_TAXLIANLBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the RT_TAXLIFÄLLBER child. The name passed to
            ''' GetSafeChildTableProperties contains Ä and must match the child table's name
            ''' exactly.
            ''' </summary>
            Public ReadOnly Property RT_TAXLIFÄLLBER_Row As BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow
                Get
                    Dim row As BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow
                    Dim childTable As BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable = CType(MyBase.GetSafeChildTableProperties("RT_TAXLIFÄLLBER"), BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable)
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = CType(rows(0), BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow)
                    Else
                        row = CType(childTable.NewRow(), BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow)
                        row.PKEY = System.Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        childTable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Reads or writes the RT_TAXLIFÄLLBER child's VALUEDB. On a change, VALUE gets the
            ''' same string.
            ''' </summary>
            Public Property RT_TAXLIFÄLL As String
                Get
                    Return RT_TAXLIFÄLLBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With RT_TAXLIFÄLLBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the RT_TAXLIFÄLLBER child, the description counterpart of RT_TAXLIFÄLL.
            ''' </summary>
            Public ReadOnly Property RT_TAXLIFÄLL_DESC As String
                Get
                    Return RT_TAXLIFÄLLBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the RT_TAXLISTUBER child; the first match wins, and a missing
            ''' child is created with a GUID key and this row's PKEY as REFPKEY.
            ''' </summary>
            Public ReadOnly Property RT_TAXLISTUBER_Row As BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable.RT_TAXLISTUBERRow
                Get
                    Dim row As BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable.RT_TAXLISTUBERRow
                    Dim childTable As BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable = CType(MyBase.GetSafeChildTableProperties("RT_TAXLISTUBER"), BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable)
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = CType(rows(0), BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable.RT_TAXLISTUBERRow)
                    Else
                        row = CType(childTable.NewRow(), BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable.RT_TAXLISTUBERRow)
                        row.PKEY = System.Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        childTable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Reads or writes the RT_TAXLISTUBER child's VALUEDB. A set that Compare.String
            ''' reports as different updates VALUE as well.
            ''' </summary>
            Public Property RT_TAXLISTU As String
                Get
                    Return RT_TAXLISTUBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With RT_TAXLISTUBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the RT_TAXLISTUBER child.
            ''' </summary>
            Public ReadOnly Property RT_TAXLISTU_DESC As String
                Get
                    Return RT_TAXLISTUBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for the RT_TAXLISUDBER child, following the same four steps: look up
            ''' by REFPKEY, create the row, key it, add it.
            ''' </summary>
            Public ReadOnly Property RT_TAXLISUDBER_Row As BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable.RT_TAXLISUDBERRow
                Get
                    Dim row As BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable.RT_TAXLISUDBERRow
                    Dim childTable As BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable = CType(MyBase.GetSafeChildTableProperties("RT_TAXLISUDBER"), BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable)
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = CType(rows(0), BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable.RT_TAXLISUDBERRow)
                    Else
                        row = CType(childTable.NewRow(), BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable.RT_TAXLISUDBERRow)
                        row.PKEY = System.Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        childTable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Reads or writes the RT_TAXLISUDBER child's VALUEDB, copying a changed value into
            ''' VALUE.
            ''' </summary>
            Public Property RT_TAXLISUD As String
                Get
                    Return RT_TAXLISUDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With RT_TAXLISUDBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the RT_TAXLISUDBER child.
            ''' </summary>
            Public ReadOnly Property RT_TAXLISUD_DESC As String
                Get
                    Return RT_TAXLISUDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create for RT_TAXLIBEASTBER, the last of the seven children handled by this
            ''' row class.
            ''' </summary>
            Public ReadOnly Property RT_TAXLIBEASTBER_Row As BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow
                Get
                    Dim row As BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow
                    Dim childTable As BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable = CType(MyBase.GetSafeChildTableProperties("RT_TAXLIBEASTBER"), BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable)
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = CType(rows(0), BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow)
                    Else
                        row = CType(childTable.NewRow(), BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow)
                        row.PKEY = System.Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        childTable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Reads or writes the RT_TAXLIBEASTBER child's VALUEDB, copying a changed value into
            ''' VALUE.
            ''' </summary>
            Public Property RT_TAXLIBEAST As String
                Get
                    Return RT_TAXLIBEASTBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With RT_TAXLIBEASTBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Last of the seven _DESC readers. Like the others, it creates the RT_TAXLIBEASTBER
            ''' child if none exists yet.
            ''' </summary>
            Public ReadOnly Property RT_TAXLIBEAST_DESC As String
                Get
                    Return RT_TAXLIBEASTBER_Row.VALUE
                End Get
            End Property

        End Class

    End Class

#End Region

#Region "RT_TAXLITYPBER Table"
    Partial Public Class RT_TAXLITYPBERTable
      Inherits DatH.Specialized.ModelTable

        ''' <summary>
        ''' Primary key of a child row. InitRow fills it from RowIdentifier, and
        ''' BV_RT_TAXLITYPBERRow then overwrites it with a GUID for the children it creates.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Holds the PKEY of the owning BV_RT_TAXLITYPBER row; both the relation and the row
        ''' class's index lookup match on it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' Integer column declared with 0; the parent row class does not set it when it creates a
        ''' child.
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' The description side of the value. The parent's RT_TAXLITYP_DESC reads it, and the
        ''' RT_TAXLITYP setter writes it together with VALUEDB.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        ''' <summary>
        ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are reached only through the child row's
        ''' properties and the view columns; the parent row class never uses them.
        ''' </summary>
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' The stored value that the parent row's RT_TAXLITYP property returns and compares
        ''' against.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        '*
        'Konstruktor für Tabelle RT_TAXLITYPBER für DataSets
        '*
        Protected Sub New()
            ' The constructor Clone uses: it gives the table its name and columns but no parent.
            MyBase.New("RT_TAXLITYPBER")
            AddColumns()
            InitClass()
        End Sub

        '*
        'Konstruktor für Tabelle RT_TAXLITYPBER
        '* <param name="parentTable>ParentTabelle BV_RT_TAXLITYPBERTable </param>
        '*
        Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
            ' Called from BV_RT_TAXLITYPBERTable.CreateChildTables with that table as parent. The
            ' name RT_TAXLITYPBER passed here is the key by which the parent row, the relations
            ' and the view find this table.
            MyBase.New("RT_TAXLITYPBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns a parentless table of this class with the same columns and copied Expressions
        ''' and ExtendedProperties; no rows are copied.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable()
            MyBase.Expressions.CopyTo(cln.Expressions)
            MyBase.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

        ''' <summary>
        ''' The column order is PKEY, REFPKEY, IDX, then the five value columns, and all seven child
        ''' tables use it.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Fills the primary key from RowIdentifier, as the parent table does; the parent row class
        ''' later replaces it with a GUID for the rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a typed child row and initializes it without adding it; the parent row class
        ''' adds it after setting PKEY and REFPKEY.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable.RT_TAXLITYPBERRow(Me))
        End Function

        ''' <summary>
        ''' Matches the class NewRow creates, which is also the type the parent's RT_TAXLITYPBER_Row
        ''' casts to.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable.RT_TAXLITYPBERRow)
            End Get
        End Property

        ''' <summary>
        ''' RTTable marks this as one of the child value tables, unlike the BVTable kind of
        ''' BV_RT_TAXLITYPBERTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.RTTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row of RT_TAXLITYPBER with one property per column, each going through the table's
        ''' column object.
        ''' </summary>
        Public Class RT_TAXLITYPBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Binds the row to its table. Each property casts _container to RT_TAXLITYPBERTable,
            ''' so the row must belong to that table.
            ''' </summary>
            Public Sub New(ByVal table As BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' The parent row class assigns its GUID key through this setter.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent row class sets this to the parent's PKEY. Changing it removes the row
            ''' from that parent's lookup.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent's setter keeps VALUE equal to VALUEDB, but writing here alone lets the
            ''' two differ.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB, which the parent row's RT_TAXLITYP getter returns.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLITYPBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region "RT_TAXLISTABER Table"
    Partial Public Class RT_TAXLISTABERTable
      Inherits DatH.Specialized.ModelTable

        ''' <summary>
        ''' Same layout as RT_TAXLITYPBERTable. PKEY is the primary key, replaced by a GUID when the
        ''' parent row creates a child here.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' VALUEDB of this table holds the data behind RT_TAXLISTA on the parent row.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        '*
        'Konstruktor für Tabelle RT_TAXLISTABER für DataSets
        '*
        Protected Sub New()
            ' The parentless constructor that Clone below calls.
            MyBase.New("RT_TAXLISTABER")
            AddColumns()
            InitClass()
        End Sub

        '*
        'Konstruktor für Tabelle RT_TAXLISTABER
        '* <param name="parentTable>ParentTabelle BV_RT_TAXLITYPBERTable </param>
        '*
        Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
            ' Registers under the name RT_TAXLISTABER, the key used by CreateColumns,
            ' CreateRelation and RT_TAXLISTABER_Row.
            MyBase.New("RT_TAXLISTABER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Parentless copy carrying only the columns and copied Expressions and ExtendedProperties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable()
            MyBase.Expressions.CopyTo(cln.Expressions)
            MyBase.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

        ''' <summary>
        ''' Same column order as the other six child tables.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Gives a new row's primary key the RowIdentifier, without adding the row to the table.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Produces RT_TAXLISTABERRow, the type RT_TAXLISTABER_Row casts to.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable.RT_TAXLISTABERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable.RT_TAXLISTABERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports RTTable, like every child table in this file.
                Return PatConstants.enumTableKind.RTTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row of RT_TAXLISTABER; its accessors cast _container to RT_TAXLISTABERTable.
        ''' </summary>
        Public Class RT_TAXLISTABERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Receives a GUID from the parent row class when the row is created there.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the parent's PKEY, the value the parent's index lookup matches.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Written together with VALUEDB by RT_TAXLISTA and read by RT_TAXLISTA_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The value RT_TAXLISTA returns and compares against before writing.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTABERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region "RT_TAXLIANLBER Table"
    Partial Public Class RT_TAXLIANLBERTable
      Inherits DatH.Specialized.ModelTable

        ''' <summary>
        ''' Primary key of the RT_TAXLIANLBER child table, laid out like the other children.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' VALUEDB here holds the data behind RT_TAXLIANL on the parent row.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        '*
        'Konstruktor für Tabelle RT_TAXLIANLBER für DataSets
        '*
        Protected Sub New()
            ' The parentless constructor used by Clone.
            MyBase.New("RT_TAXLIANLBER")
            AddColumns()
            InitClass()
        End Sub

        '*
        'Konstruktor für Tabelle RT_TAXLIANLBER
        '* <param name="parentTable>ParentTabelle BV_RT_TAXLITYPBERTable </param>
        '*
        Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
            ' Registers under RT_TAXLIANLBER, the name used by the view, the relation and
            ' RT_TAXLIANLBER_Row.
            MyBase.New("RT_TAXLIANLBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns a new, empty, parentless RT_TAXLIANLBERTable with copied Expressions and
        ''' ExtendedProperties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable()
            MyBase.Expressions.CopyTo(cln.Expressions)
            MyBase.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

        ''' <summary>
        ''' PKEY, REFPKEY and IDX come first, then the five value columns.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Fills the primary key from RowIdentifier; the parent row class overwrites it for rows it
        ''' creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and initializes an RT_TAXLIANLBERRow but does not add it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable.RT_TAXLIANLBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable.RT_TAXLIANLBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports RTTable.
                Return PatConstants.enumTableKind.RTTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row of RT_TAXLIANLBER; its accessors require the row to belong to
        ''' RT_TAXLIANLBERTable.
        ''' </summary>
        Public Class RT_TAXLIANLBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Set to a GUID by RT_TAXLIANLBER_Row when that property creates the row.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Written together with VALUEDB by RT_TAXLIANL and returned by RT_TAXLIANL_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The value RT_TAXLIANL returns.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIANLBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region "RT_TAXLIFÄLLBER Table"
    Partial Public Class RT_TAXLIFÄLLBERTable
      Inherits DatH.Specialized.ModelTable

        ''' <summary>
        ''' Primary key of the RT_TAXLIFÄLLBER child table, with the same layout as the other six.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' VALUEDB here holds the data behind RT_TAXLIFÄLL on the parent row.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        '*
        'Konstruktor für Tabelle RT_TAXLIFÄLLBER für DataSets
        '*
        Protected Sub New()
            ' The parentless constructor used by Clone; the name contains Ä, like every reference
            ' to this table.
            MyBase.New("RT_TAXLIFÄLLBER")
            AddColumns()
            InitClass()
        End Sub

        '*
        'Konstruktor für Tabelle RT_TAXLIFÄLLBER
        '* <param name="parentTable>ParentTabelle BV_RT_TAXLITYPBERTable </param>
        '*
        Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
            ' Registers under RT_TAXLIFÄLLBER; the view, the relation and RT_TAXLIFÄLLBER_Row look
            ' the table up by exactly this string.
            MyBase.New("RT_TAXLIFÄLLBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns a new, parentless RT_TAXLIFÄLLBERTable with copied Expressions and
        ''' ExtendedProperties and no rows.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable()
            MyBase.Expressions.CopyTo(cln.Expressions)
            MyBase.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

        ''' <summary>
        ''' The same eight columns in the same order as the other child tables.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Fills the primary key from RowIdentifier before the row is added.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and initializes an RT_TAXLIFÄLLBERRow without adding it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports RTTable.
                Return PatConstants.enumTableKind.RTTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row of RT_TAXLIFÄLLBER; its accessors cast _container to RT_TAXLIFÄLLBERTable.
        ''' </summary>
        Public Class RT_TAXLIFÄLLBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Receives a GUID from RT_TAXLIFÄLLBER_Row when that property creates the row.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Written with VALUEDB by RT_TAXLIFÄLL and returned by RT_TAXLIFÄLL_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The value RT_TAXLIFÄLL returns and compares against.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIFÄLLBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region "RT_TAXLISTUBER Table"
    Partial Public Class RT_TAXLISTUBERTable
      Inherits DatH.Specialized.ModelTable

        ''' <summary>
        ''' Primary key of the RT_TAXLISTUBER child table.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' VALUEDB here holds the data behind RT_TAXLISTU on the parent row.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        '*
        'Konstruktor für Tabelle RT_TAXLISTUBER für DataSets
        '*
        Protected Sub New()
            ' The parentless constructor used by Clone.
            MyBase.New("RT_TAXLISTUBER")
            AddColumns()
            InitClass()
        End Sub

        '*
        'Konstruktor für Tabelle RT_TAXLISTUBER
        '* <param name="parentTable>ParentTabelle BV_RT_TAXLITYPBERTable </param>
        '*
        Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
            ' Registers under RT_TAXLISTUBER, the name the parent table and the view use to find
            ' this table.
            MyBase.New("RT_TAXLISTUBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns a new, parentless RT_TAXLISTUBERTable with copied Expressions and
        ''' ExtendedProperties and no rows.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable()
            MyBase.Expressions.CopyTo(cln.Expressions)
            MyBase.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

        ''' <summary>
        ''' Same column order as the other children.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Gives a new row's primary key the RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and initializes an RT_TAXLISTUBERRow without adding it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable.RT_TAXLISTUBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable.RT_TAXLISTUBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports RTTable.
                Return PatConstants.enumTableKind.RTTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row of RT_TAXLISTUBER.
        ''' </summary>
        Public Class RT_TAXLISTUBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Receives a GUID from RT_TAXLISTUBER_Row when that property creates the row.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Written with VALUEDB by RT_TAXLISTU and returned by RT_TAXLISTU_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The value RT_TAXLISTU returns.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISTUBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region "RT_TAXLISUDBER Table"
    Partial Public Class RT_TAXLISUDBERTable
      Inherits DatH.Specialized.ModelTable

        ''' <summary>
        ''' Primary key of the RT_TAXLISUDBER child table.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' VALUEDB here holds the data behind RT_TAXLISUD on the parent row.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        '*
        'Konstruktor für Tabelle RT_TAXLISUDBER für DataSets
        '*
        Protected Sub New()
            ' The parentless constructor used by Clone.
            MyBase.New("RT_TAXLISUDBER")
            AddColumns()
            InitClass()
        End Sub

        '*
        'Konstruktor für Tabelle RT_TAXLISUDBER
        '* <param name="parentTable>ParentTabelle BV_RT_TAXLITYPBERTable </param>
        '*
        Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
            ' Registers under RT_TAXLISUDBER, the lookup key for the view, the relation and
            ' RT_TAXLISUDBER_Row.
            MyBase.New("RT_TAXLISUDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns a new, parentless RT_TAXLISUDBERTable with copied Expressions and
        ''' ExtendedProperties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable()
            MyBase.Expressions.CopyTo(cln.Expressions)
            MyBase.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

        ''' <summary>
        ''' Same column order as the other children.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Gives a new row's primary key the RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and initializes an RT_TAXLISUDBERRow without adding it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable.RT_TAXLISUDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable.RT_TAXLISUDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports RTTable.
                Return PatConstants.enumTableKind.RTTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row of RT_TAXLISUDBER.
        ''' </summary>
        Public Class RT_TAXLISUDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Receives a GUID from RT_TAXLISUDBER_Row when that property creates the row.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Written with VALUEDB by RT_TAXLISUD and returned by RT_TAXLISUD_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The value RT_TAXLISUD returns.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLISUDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region "RT_TAXLIBEASTBER Table"
    Partial Public Class RT_TAXLIBEASTBERTable
      Inherits DatH.Specialized.ModelTable

        ''' <summary>
        ''' Primary key of RT_TAXLIBEASTBER, the last of the seven child tables.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' VALUEDB here holds the data behind RT_TAXLIBEAST on the parent row.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        '*
        'Konstruktor für Tabelle RT_TAXLIBEASTBER für DataSets
        '*
        Protected Sub New()
            ' The parentless constructor used by Clone.
            MyBase.New("RT_TAXLIBEASTBER")
            AddColumns()
            InitClass()
        End Sub

        '*
        'Konstruktor für Tabelle RT_TAXLIBEASTBER
        '* <param name="parentTable>ParentTabelle BV_RT_TAXLITYPBERTable </param>
        '*
        Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable)
            ' Registers under RT_TAXLIBEASTBER, the lookup key for the view, the relation and
            ' RT_TAXLIBEASTBER_Row.
            MyBase.New("RT_TAXLIBEASTBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns a new, parentless RT_TAXLIBEASTBERTable with copied Expressions and
        ''' ExtendedProperties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim cln As ObroFen.Data.ModelTable = New BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable()
            MyBase.Expressions.CopyTo(cln.Expressions)
            MyBase.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

        ''' <summary>
        ''' Same column order as the other children.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Gives a new row's primary key the RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and initializes an RT_TAXLIBEASTBERRow without adding it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports RTTable.
                Return PatConstants.enumTableKind.RTTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row of RT_TAXLIBEASTBER.
        ''' </summary>
        Public Class RT_TAXLIBEASTBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Receives a GUID from RT_TAXLIBEASTBER_Row when that property creates the row.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Written with VALUEDB by RT_TAXLIBEAST and returned by RT_TAXLIBEAST_DESC.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The value RT_TAXLIBEAST returns.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView.RT_TAXLIBEASTBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region "RowView class"
    Partial Public Class BV_RT_TAXLITYPBERRowView
      Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' The row view exposes the 35 prefixed view columns of BV_RT_TAXLITYPBERView as string
        ''' properties. The DisplayName labels the VALUE column RT_TAXLITYPBER_DESC and, further
        ''' down, the VALUEDB column with the bare table name. This matches the table row, where
        ''' RT_TAXLITYP reads VALUEDB and RT_TAXLITYP_DESC reads VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLITYPBER_DESC")>
        Public Property RT_TAXLITYPBER_VALUE As String
            Get
                ' Casts _container to BV_RT_TAXLITYPBERView to reach its column accessor, so this
                ' works only inside that view and only after CreateColumns has set the column.
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' Writes only this view column. Unlike the table row's RT_TAXLITYP setter, nothing
                ' here copies the value into VALUEDB or skips an unchanged value.
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The three middle columns of each group keep their full prefixed names as display labels.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLITYPBER_VALUEFIC")>
        Public Property RT_TAXLITYPBER_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLITYPBER_VALUEQMODE")>
        Public Property RT_TAXLITYPBER_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLITYPBER_VALUEINFOCONDPARAM")>
        Public Property RT_TAXLITYPBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled with the bare table name. Setting it writes only the VALUEDB view column and
        ''' leaves RT_TAXLITYPBER_VALUE as it was, so the two can differ, unlike after a set through
        ''' RT_TAXLITYP.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLITYPBER")>
        Public Property RT_TAXLITYPBER_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The RT_TAXLISTABER group starts here with the same five properties and the same
        ''' labelling.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLISTABER_DESC")>
        Public Property RT_TAXLISTABER_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLISTABER_VALUEFIC")>
        Public Property RT_TAXLISTABER_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLISTABER_VALUEQMODE")>
        Public Property RT_TAXLISTABER_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLISTABER_VALUEINFOCONDPARAM")>
        Public Property RT_TAXLISTABER_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB of RT_TAXLISTABER, labelled with the table name; a set here does not update
        ''' RT_TAXLISTABER_VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLISTABER")>
        Public Property RT_TAXLISTABER_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The RT_TAXLIANLBER group starts here.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLIANLBER_DESC")>
        Public Property RT_TAXLIANLBER_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLIANLBER_VALUEFIC")>
        Public Property RT_TAXLIANLBER_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLIANLBER_VALUEQMODE")>
        Public Property RT_TAXLIANLBER_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLIANLBER_VALUEINFOCONDPARAM")>
        Public Property RT_TAXLIANLBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB of RT_TAXLIANLBER, labelled with the table name.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLIANLBER")>
        Public Property RT_TAXLIANLBER_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The RT_TAXLIFÄLLBER group starts here; both property names and labels contain Ä.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLIFÄLLBER_DESC")>
        Public Property RT_TAXLIFÄLLBER_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLIFÄLLBER_VALUEFIC")>
        Public Property RT_TAXLIFÄLLBER_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLIFÄLLBER_VALUEQMODE")>
        Public Property RT_TAXLIFÄLLBER_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLIFÄLLBER_VALUEINFOCONDPARAM")>
        Public Property RT_TAXLIFÄLLBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB of RT_TAXLIFÄLLBER, labelled with the table name.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLIFÄLLBER")>
        Public Property RT_TAXLIFÄLLBER_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The RT_TAXLISTUBER group starts here.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLISTUBER_DESC")>
        Public Property RT_TAXLISTUBER_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLISTUBER_VALUEFIC")>
        Public Property RT_TAXLISTUBER_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLISTUBER_VALUEQMODE")>
        Public Property RT_TAXLISTUBER_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLISTUBER_VALUEINFOCONDPARAM")>
        Public Property RT_TAXLISTUBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB of RT_TAXLISTUBER, labelled with the table name.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLISTUBER")>
        Public Property RT_TAXLISTUBER_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The RT_TAXLISUDBER group starts here.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLISUDBER_DESC")>
        Public Property RT_TAXLISUDBER_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLISUDBER_VALUEFIC")>
        Public Property RT_TAXLISUDBER_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLISUDBER_VALUEQMODE")>
        Public Property RT_TAXLISUDBER_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLISUDBER_VALUEINFOCONDPARAM")>
        Public Property RT_TAXLISUDBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB of RT_TAXLISUDBER, labelled with the table name.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLISUDBER")>
        Public Property RT_TAXLISUDBER_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The RT_TAXLIBEASTBER group, the last of the seven, starts here.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLIBEASTBER_DESC")>
        Public Property RT_TAXLIBEASTBER_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLIBEASTBER_VALUEFIC")>
        Public Property RT_TAXLIBEASTBER_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLIBEASTBER_VALUEQMODE")>
        Public Property RT_TAXLIBEASTBER_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_TAXLIBEASTBER_VALUEINFOCONDPARAM")>
        Public Property RT_TAXLIBEASTBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB of RT_TAXLIBEASTBER, labelled with the table name.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_TAXLIBEASTBER")>
        Public Property RT_TAXLIBEASTBER_VALUEDB As String
            Get
                Return Me.[Get](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' Last setter of the row view. None of these properties creates a missing child
                ' row, in contrast to the _Row getters of the table row class.
                Me.[Set](Of String)(CType(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class

#End Region

  End Class

End Namespace
