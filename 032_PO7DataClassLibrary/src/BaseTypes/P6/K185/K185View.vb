' Models a K185 record in memory: a main table of fifteen columns, five child tables joined to it
' by PKEY to REFPKEY, typed row classes, and a view that flattens the main columns plus the KOSTNR
' and LAND child columns into one column set. Building K185Table from a K185Document creates its
' columns, then its child tables, then one relation per child, in that order. K185Row reaches
' child rows through the REFPKEY index and adds a missing child row the first time it is read, so
' plain reads can grow a child table. K185View binds its columns to tables it fetches by name, and
' K185RowView reads and writes through those view columns.
Imports PatConstants
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic


Namespace BaseTypes.P6.K185
    Partial Public Class K185View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View column fields, one per exposed source column. Each stays Nothing until
        ''' CreateColumns assigns it, and the public read-only properties further down return these
        ''' fields unchanged.
        ''' </summary>
        Protected _K185_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _K185_BULAColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Date view columns; both type arguments are Date, matching the Date columns they wrap in
        ''' K185Table.
        ''' </summary>
        Protected _K185_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Protected _K185_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Protected _K185_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Protected _K185_DATUMZUColumn As ModelColumn(Of Date, Date)
        Protected _K185_DBCONNECTIONColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The only Integer column of the view, bound to ISTZWEIGSTELLE of the main table; every
        ''' other non-date view column is String.
        ''' </summary>
        Protected _K185_ISTZWEIGSTELLEColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Bound to the main table's PKEY, the value K185Row writes into REFPKEY of every child row
        ''' it creates.
        ''' </summary>
        Protected _K185_PKEYColumn As ModelColumn(Of String, String)
        Protected _K185_QPTHColumn As ModelColumn(Of String, String)
        Protected _K185_USERÄN1Column As ModelColumn(Of String, String)
        Protected _K185_USERÄN2Column As ModelColumn(Of String, String)
        Protected _K185_USERÄN3Column As ModelColumn(Of String, String)
        Protected _K185_USERZUColumn As ModelColumn(Of String, String)
        Protected _K185_UZPRÄFIXColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The KOSTNR_ fields wrap columns of the KOSTNR child table rather than the main table.
        ''' VALUEDB is the column K185Row.KOSTNR reads and writes, and VALUE the one
        ''' K185Row.KOSTNR_DESC returns.
        ''' </summary>
        Protected _KOSTNR_VALUEColumn As ModelColumn(Of String, String)
        Protected _KOSTNR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _KOSTNR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _KOSTNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _KOSTNR_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The LAND_ fields wrap the LAND child table, which carries VALUE1 and VALUE2 beyond the
        ''' KOSTNR column set; K185Row.LAND clears both whenever it changes VALUEDB.
        ''' </summary>
        Protected _LAND_VALUEColumn As ModelColumn(Of String, String)
        Protected _LAND_VALUE1Column As ModelColumn(Of String, String)
        Protected _LAND_VALUE2Column As ModelColumn(Of String, String)
        Protected _LAND_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _LAND_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LAND_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a fresh K185Table over the document and chains to the table constructor below, so
        ''' every view made this way owns a new table, complete with its own child tables and
        ''' relations.
        ''' </summary>
        Public Sub New(document As K185Document)

            Me.New(New K185Table(document))
        End Sub

        '***********************************************************************
        ' Constructor for ------ K185View ------
        '***********************************************************************
        Public Sub New(mt As K185Table)
            ' Registers the view under the name K185 over the given table; the DirectCast only
            ' widens the type, since K185Table inherits ModelTable.
            MyBase.New("K185", DirectCast(mt, ObroFen.Data.Specialized.ModelTable))
        End Sub

        '***********************************************************************
        ' Constructor for ------ K185View ------
        '***********************************************************************
        Public Sub New(parentRow As K185RowView, relation As ModelRelation)
            ' View of rows reached from a parent row view through the given relation; the view
            ' name stays K185 as in the other constructors.
            MyBase.New("K185", parentRow, relation)
        End Sub

        '***********************************************************************
        ' Constructor for ------ K185View ------
        '***********************************************************************
        Public Sub New(parentRow As K185Table.K185Row, relation As ModelRelation)
            ' Same as the constructor above, but the parent is given as a K185Row of the table
            ' instead of a row view.
            MyBase.New("K185", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Binds every view column to its source column. The three tables are fetched by name from
        ''' _tables and cast to their concrete types, so an entry of another type fails at the cast
        ''' before any column is added. Only K185, KOSTNR and LAND are fetched; K185ST01 and the two
        ''' user tables contribute no view columns, nor do the PKEY, REFPKEY or IDX columns of
        ''' KOSTNR and LAND. The order of Columns.Add here differs from K185Table.AddColumns, so
        ''' view positions do not match table positions.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim table_K185 As K185Table = DirectCast(_tables.Value("K185"), K185Table)
            Dim table_KOSTNR As KOSTNRTable = DirectCast(_tables.Value("KOSTNR"), KOSTNRTable)
            Dim table_LAND As LANDTable = DirectCast(_tables.Value("LAND"), LANDTable)

            ' Each view column gets the prefixed name TABLE_COLUMN and wraps the typed column
            ' field of its table, for example K185_BEZEICHNUNG over BEZEICHNUNGColumn of K185. The
            ' field is assigned before Columns.Add, so the public property and the Columns
            ' collection hold the same object.
            _K185_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K185_BEZEICHNUNG", table_K185.BEZEICHNUNGColumn)
            Columns.Add(_K185_BEZEICHNUNGColumn)

            _K185_BULAColumn = New ModelColumn(Of String, String)("K185_BULA", table_K185.BULAColumn)
            Columns.Add(_K185_BULAColumn)

            _K185_DATUMÄN1Column = New ModelColumn(Of Date, Date)("K185_DATUMÄN1", table_K185.DATUMÄN1Column)
            Columns.Add(_K185_DATUMÄN1Column)

            _K185_DATUMÄN2Column = New ModelColumn(Of Date, Date)("K185_DATUMÄN2", table_K185.DATUMÄN2Column)
            Columns.Add(_K185_DATUMÄN2Column)

            _K185_DATUMÄN3Column = New ModelColumn(Of Date, Date)("K185_DATUMÄN3", table_K185.DATUMÄN3Column)
            Columns.Add(_K185_DATUMÄN3Column)

            _K185_DATUMZUColumn = New ModelColumn(Of Date, Date)("K185_DATUMZU", table_K185.DATUMZUColumn)
            Columns.Add(_K185_DATUMZUColumn)

            _K185_DBCONNECTIONColumn = New ModelColumn(Of String, String)("K185_DBCONNECTION", table_K185.DBCONNECTIONColumn)
            Columns.Add(_K185_DBCONNECTIONColumn)

            ' ISTZWEIGSTELLE is the one Integer column; changing its type means changing this
            ' field, its property and K185RowView.K185_ISTZWEIGSTELLE together, since all three
            ' name Integer explicitly.
            _K185_ISTZWEIGSTELLEColumn = New ModelColumn(Of Integer, Integer)("K185_ISTZWEIGSTELLE", table_K185.ISTZWEIGSTELLEColumn)
            Columns.Add(_K185_ISTZWEIGSTELLEColumn)

            ' PKEY is exposed like any other column, with no special handling in the view.
            _K185_PKEYColumn = New ModelColumn(Of String, String)("K185_PKEY", table_K185.PKEYColumn)
            Columns.Add(_K185_PKEYColumn)

            _K185_QPTHColumn = New ModelColumn(Of String, String)("K185_QPTH", table_K185.QPTHColumn)
            Columns.Add(_K185_QPTHColumn)

            _K185_USERÄN1Column = New ModelColumn(Of String, String)("K185_USERÄN1", table_K185.USERÄN1Column)
            Columns.Add(_K185_USERÄN1Column)

            _K185_USERÄN2Column = New ModelColumn(Of String, String)("K185_USERÄN2", table_K185.USERÄN2Column)
            Columns.Add(_K185_USERÄN2Column)

            _K185_USERÄN3Column = New ModelColumn(Of String, String)("K185_USERÄN3", table_K185.USERÄN3Column)
            Columns.Add(_K185_USERÄN3Column)

            _K185_USERZUColumn = New ModelColumn(Of String, String)("K185_USERZU", table_K185.USERZUColumn)
            Columns.Add(_K185_USERZUColumn)

            _K185_UZPRÄFIXColumn = New ModelColumn(Of String, String)("K185_UZPRÄFIX", table_K185.UZPRÄFIXColumn)
            Columns.Add(_K185_UZPRÄFIXColumn)

            ' From here on the source is table_KOSTNR. The prefix keeps view names unique, because
            ' KOSTNR and LAND both have columns named VALUE, VALUEDB, VALUEFIC, VALUEQMODE and
            ' VALUEINFOCONDPARAM.
            _KOSTNR_VALUEColumn = New ModelColumn(Of String, String)("KOSTNR_VALUE", table_KOSTNR.VALUEColumn)
            Columns.Add(_KOSTNR_VALUEColumn)

            ' KOSTNR_VALUEDB wraps the column behind K185Row.KOSTNR; KOSTNR_VALUE, added just
            ' before, wraps the one behind KOSTNR_DESC.
            _KOSTNR_VALUEDBColumn = New ModelColumn(Of String, String)("KOSTNR_VALUEDB", table_KOSTNR.VALUEDBColumn)
            Columns.Add(_KOSTNR_VALUEDBColumn)

            _KOSTNR_VALUEFICColumn = New ModelColumn(Of String, String)("KOSTNR_VALUEFIC", table_KOSTNR.VALUEFICColumn)
            Columns.Add(_KOSTNR_VALUEFICColumn)

            _KOSTNR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KOSTNR_VALUEINFOCONDPARAM", table_KOSTNR.VALUEINFOCONDPARAMColumn)
            Columns.Add(_KOSTNR_VALUEINFOCONDPARAMColumn)

            _KOSTNR_VALUEQMODEColumn = New ModelColumn(Of String, String)("KOSTNR_VALUEQMODE", table_KOSTNR.VALUEQMODEColumn)
            Columns.Add(_KOSTNR_VALUEQMODEColumn)

            ' LAND columns come last. VALUE1 and VALUE2 exist only on LAND, so they have no KOSTNR
            ' counterpart in the view.
            _LAND_VALUEColumn = New ModelColumn(Of String, String)("LAND_VALUE", table_LAND.VALUEColumn)
            Columns.Add(_LAND_VALUEColumn)

            _LAND_VALUE1Column = New ModelColumn(Of String, String)("LAND_VALUE1", table_LAND.VALUE1Column)
            Columns.Add(_LAND_VALUE1Column)

            _LAND_VALUE2Column = New ModelColumn(Of String, String)("LAND_VALUE2", table_LAND.VALUE2Column)
            Columns.Add(_LAND_VALUE2Column)

            _LAND_VALUEDBColumn = New ModelColumn(Of String, String)("LAND_VALUEDB", table_LAND.VALUEDBColumn)
            Columns.Add(_LAND_VALUEDBColumn)

            _LAND_VALUEFICColumn = New ModelColumn(Of String, String)("LAND_VALUEFIC", table_LAND.VALUEFICColumn)
            Columns.Add(_LAND_VALUEFICColumn)

            _LAND_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LAND_VALUEINFOCONDPARAM", table_LAND.VALUEINFOCONDPARAMColumn)
            Columns.Add(_LAND_VALUEINFOCONDPARAMColumn)

            _LAND_VALUEQMODEColumn = New ModelColumn(Of String, String)("LAND_VALUEQMODE", table_LAND.VALUEQMODEColumn)
            Columns.Add(_LAND_VALUEQMODEColumn)

        End Sub

        ''' <summary>
        ''' Read-only accessors over the view column fields; read before CreateColumns has run, they
        ''' return Nothing. K185RowView casts its container to K185View and passes these to Get and
        ''' Set.
        ''' </summary>
        Public ReadOnly Property K185_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _K185_BEZEICHNUNGColumn
        End Get
        End Property
        Public ReadOnly Property K185_BULAColumn As ModelColumn(Of String, String)
        Get
            Return _K185_BULAColumn
        End Get
        End Property
        Public ReadOnly Property K185_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Get
            Return _K185_DATUMÄN1Column
        End Get
        End Property
        Public ReadOnly Property K185_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Get
            Return _K185_DATUMÄN2Column
        End Get
        End Property
        Public ReadOnly Property K185_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Get
            Return _K185_DATUMÄN3Column
        End Get
        End Property
        Public ReadOnly Property K185_DATUMZUColumn As ModelColumn(Of Date, Date)
        Get
            Return _K185_DATUMZUColumn
        End Get
        End Property
        Public ReadOnly Property K185_DBCONNECTIONColumn As ModelColumn(Of String, String)
        Get
            Return _K185_DBCONNECTIONColumn
        End Get
        End Property
        Public ReadOnly Property K185_ISTZWEIGSTELLEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _K185_ISTZWEIGSTELLEColumn
        End Get
        End Property
        Public ReadOnly Property K185_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _K185_PKEYColumn
        End Get
        End Property
        Public ReadOnly Property K185_QPTHColumn As ModelColumn(Of String, String)
        Get
            Return _K185_QPTHColumn
        End Get
        End Property
        Public ReadOnly Property K185_USERÄN1Column As ModelColumn(Of String, String)
        Get
            Return _K185_USERÄN1Column
        End Get
        End Property
        Public ReadOnly Property K185_USERÄN2Column As ModelColumn(Of String, String)
        Get
            Return _K185_USERÄN2Column
        End Get
        End Property
        Public ReadOnly Property K185_USERÄN3Column As ModelColumn(Of String, String)
        Get
            Return _K185_USERÄN3Column
        End Get
        End Property
        Public ReadOnly Property K185_USERZUColumn As ModelColumn(Of String, String)
        Get
            Return _K185_USERZUColumn
        End Get
        End Property
        Public ReadOnly Property K185_UZPRÄFIXColumn As ModelColumn(Of String, String)
        Get
            Return _K185_UZPRÄFIXColumn
        End Get
        End Property
        ''' <summary>
        ''' Accessors for the KOSTNR child columns; their values come from the KOSTNR table, not
        ''' from K185.
        ''' </summary>
        Public ReadOnly Property KOSTNR_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _KOSTNR_VALUEColumn
        End Get
        End Property
        Public ReadOnly Property KOSTNR_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _KOSTNR_VALUEDBColumn
        End Get
        End Property
        Public ReadOnly Property KOSTNR_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _KOSTNR_VALUEFICColumn
        End Get
        End Property
        Public ReadOnly Property KOSTNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _KOSTNR_VALUEINFOCONDPARAMColumn
        End Get
        End Property
        Public ReadOnly Property KOSTNR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _KOSTNR_VALUEQMODEColumn
        End Get
        End Property
        ''' <summary>
        ''' Accessors for the LAND child columns, including VALUE1 and VALUE2, which K185Row.LAND
        ''' sets to Nothing on every change of VALUEDB.
        ''' </summary>
        Public ReadOnly Property LAND_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _LAND_VALUEColumn
        End Get
        End Property
        Public ReadOnly Property LAND_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _LAND_VALUE1Column
        End Get
        End Property
        Public ReadOnly Property LAND_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _LAND_VALUE2Column
        End Get
        End Property
        Public ReadOnly Property LAND_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _LAND_VALUEDBColumn
        End Get
        End Property
        Public ReadOnly Property LAND_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _LAND_VALUEFICColumn
        End Get
        End Property
        Public ReadOnly Property LAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _LAND_VALUEINFOCONDPARAMColumn
        End Get
        End Property
        Public ReadOnly Property LAND_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _LAND_VALUEQMODEColumn
        End Get
        End Property
       ''' <summary>
       ''' Wraps a table row in a K185RowView tied to this view. innerRow has to be a K185Row,
       ''' otherwise DirectCast throws InvalidCastException.
       ''' </summary>
       Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New K185RowView(Me, DirectCast(innerRow, K185Table.K185Row))
        End Function

        ''' <summary>
        ''' Reports K185RowView as the row type, matching what NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K185RowView)
            End Get
        End Property

    'Neue Klasse to provide Main Table
Public Class K185Table
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Typed column fields of the main table. Both constructors fill all fifteen before AddColumns
    ''' puts them into Columns, and K185Row and K185View reach the columns through these fields
    ''' rather than by name.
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
    Public ReadOnly DBCONNECTIONColumn As ModelColumn(Of String)
    Public ReadOnly ISTZWEIGSTELLEColumn As ModelColumn(Of Integer)
    Public ReadOnly QPTHColumn As ModelColumn(Of String)
    Public ReadOnly UZPRÄFIXColumn As ModelColumn(Of String)
    Public ReadOnly BULAColumn As ModelColumn(Of String)

    ''' <summary>
    ''' Parameterless constructor, used by Clone. It builds the same fifteen columns but takes no
    ''' document and creates no child tables and no relations.
    ''' </summary>
    Protected Sub New()
        MyBase.New("K185")

        ' PKEY is the only column flagged IsPKey; InitRow writes initialPrimaryKeyValue into the
        ' primary key of every new row.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1")
        USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
        DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2")
        USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
        DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3")
        USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
        DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU")
        USERZUColumn = New ModelColumn(Of String)("USERZU")
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
        DBCONNECTIONColumn = New ModelColumn(Of String)("DBCONNECTION")
        ISTZWEIGSTELLEColumn = New ModelColumn(Of Integer)("ISTZWEIGSTELLE")
        QPTHColumn = New ModelColumn(Of String)("QPTH")
        UZPRÄFIXColumn = New ModelColumn(Of String)("UZPRÄFIX")
        BULAColumn = New ModelColumn(Of String)("BULA")

        ' AddColumns adds the field values, so it has to follow the assignments; called earlier it
        ' would add Nothing for each column.
        AddColumns()

        ' InitClass runs last, once the column set is complete.
        InitClass()
    End Sub

    ''' <summary>
    ''' Main constructor. Order: create the columns, add them, create the five child tables, relate
    ''' each child to this table, then InitClass. The relations look up child columns by table name,
    ''' so CreateChildTables must run before them.
    ''' </summary>
    Public Sub New(document As K185Document)
        MyBase.New("K185", document)


        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1")
        USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
        DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2")
        USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
        DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3")
        USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
        DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU")
        USERZUColumn = New ModelColumn(Of String)("USERZU")
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
        DBCONNECTIONColumn = New ModelColumn(Of String)("DBCONNECTION")
        ISTZWEIGSTELLEColumn = New ModelColumn(Of Integer)("ISTZWEIGSTELLE")
        QPTHColumn = New ModelColumn(Of String)("QPTH")
        UZPRÄFIXColumn = New ModelColumn(Of String)("UZPRÄFIX")
        BULAColumn = New ModelColumn(Of String)("BULA")

        AddColumns()

        ' Each child table is given Me as its parent inside CreateChildTables; the relations below
        ' then find those tables by name.
        CreateChildTables()

        ' Every relation pairs this table's PKEY with the child's REFPKEY and is named K185_ plus
        ' the child table name. The child accessors in K185Row rely on the same pairing when they
        ' look children up through the REFPKEY index.
        CreateRelation("K185_K185ST01", Columns.Column("PKEY"), Column("K185ST01", "REFPKEY"), True)
        CreateRelation("K185_KOSTNR", Columns.Column("PKEY"), Column("KOSTNR", "REFPKEY"), True)
        CreateRelation("K185_LAND", Columns.Column("PKEY"), Column("LAND", "REFPKEY"), True)
        CreateRelation("K185_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("K185_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)

        InitClass()
    End Sub

    ''' <summary>
    ''' Clone starts from the parameterless constructor and passes that instance to InitClone, so
    ''' the instance it starts from has columns only, without child tables or relations.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New K185Table())
    End Function

   ''' <summary>
   ''' Adds the fifteen column fields in this fixed order, which differs from the order
   ''' CreateColumns uses in the view.
   ''' </summary>
   Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(DATUMÄN1Column)
        Columns.Add(USERÄN1Column)
        Columns.Add(DATUMÄN2Column)
        Columns.Add(USERÄN2Column)
        Columns.Add(DATUMÄN3Column)
        Columns.Add(USERÄN3Column)
        Columns.Add(DATUMZUColumn)
        Columns.Add(USERZUColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(DBCONNECTIONColumn)
        Columns.Add(ISTZWEIGSTELLEColumn)
        Columns.Add(QPTHColumn)
        Columns.Add(UZPRÄFIXColumn)
        Columns.Add(BULAColumn)
    End Sub

    ''' <summary>
    ''' Overridable, so a subclass can replace the child set. The relations created right after
    ''' still name K185ST01, KOSTNR, LAND, USERDATAENIDBER and USERDATZUIDBER, each with a REFPKEY
    ''' column, so an override has to create tables under those names.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()

        ' What matters is that each child constructor receives Me as parentTable; nothing else in
        ' this method refers to the new tables.
        Dim k185st01_Table = New K185ST01View.K185ST01Table(Me)

        Dim kostnr_Table = New KOSTNRTable(Me)

        Dim land_Table = New LANDTable(Me)
        Dim USERDATAENIDBER_Table = New USERDATAENIDBERTable(Me)

        Dim USERDATZUIDBER_Table = New USERDATZUIDBERTable(Me)
    End Sub

    ''' <summary>
    ''' Returns a new view over this table through the K185Table constructor of K185View; neither
    ''' parentRelation nor parentRow is passed on.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New K185View(Me)
    End Function

    ''' <summary>
    ''' Seeds the primary key of each new row with initialPrimaryKeyValue from the base class; the
    ''' child tables in this class seed theirs from RowIdentifier instead.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
    End Function

    ''' <summary>
    ''' Creates and initialises a row but does not add it to the table; the caller has to call
    ''' AddRow, as K185Row does with the child rows it creates.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New K185Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(K185Row)
        End Get
    End Property
        
    ''' <summary>
    ''' Marks this as the main table; the KOSTNR, LAND and two user tables below all report
    ''' TextTableDB.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
            Return PatConstants.enumTableKind.MainTable 'TableKind - Indicator
        End Get
    End Property

    ' Neue Datenklasse für K185Row
    Public Class K185Row
       Inherits ObroFen.Data.ModelRow


        ''' <summary>
        ''' A row belongs to the table passed in. Every property below casts _container back to
        ''' K185Table, so a K185Row held by any other container throws InvalidCastException on first
        ''' access.
        ''' </summary>
        Public Sub New(table As K185Table)
            MyBase.New(table)

        End Sub

        ''' <summary>
        ''' PKEY is the value every child row stores as REFPKEY. If it changes after children exist,
        ''' they stay filed under the old value, and the single-row accessors below would no longer
        ''' find them and would create new ones.
        ''' </summary>
        Public Property PKEY As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, K185Table).PKEYColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, K185Table).PKEYColumn, value)
        End Set
        End Property

        ''' <summary>
        ''' The DATUM and USER properties follow one pattern: a typed Get or Set on the column field
        ''' of the owning table, with no checks of their own.
        ''' </summary>
        Public Property DATUMÄN1 As Date
        Get
            Return Me.Get(Of Date)(DirectCast(_container, K185Table).DATUMÄN1Column)
        End Get
        Set
            Me.Set(Of Date)(DirectCast(_container, K185Table).DATUMÄN1Column, value)
        End Set
        End Property

        Public Property USERÄN1 As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, K185Table).USERÄN1Column)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, K185Table).USERÄN1Column, value)
        End Set
        End Property

        Public Property DATUMÄN2 As Date
        Get
            Return Me.Get(Of Date)(DirectCast(_container, K185Table).DATUMÄN2Column)
        End Get
        Set
            Me.Set(Of Date)(DirectCast(_container, K185Table).DATUMÄN2Column, value)
        End Set
        End Property

        Public Property USERÄN2 As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, K185Table).USERÄN2Column)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, K185Table).USERÄN2Column, value)
        End Set
        End Property

        Public Property DATUMÄN3 As Date
        Get
            Return Me.Get(Of Date)(DirectCast(_container, K185Table).DATUMÄN3Column)
        End Get
        Set
            Me.Set(Of Date)(DirectCast(_container, K185Table).DATUMÄN3Column, value)
        End Set
        End Property

        Public Property USERÄN3 As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, K185Table).USERÄN3Column)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, K185Table).USERÄN3Column, value)
        End Set
        End Property

        Public Property DATUMZU As Date
        Get
            Return Me.Get(Of Date)(DirectCast(_container, K185Table).DATUMZUColumn)
        End Get
        Set
            Me.Set(Of Date)(DirectCast(_container, K185Table).DATUMZUColumn, value)
        End Set
        End Property

        Public Property USERZU As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, K185Table).USERZUColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, K185Table).USERZUColumn, value)
        End Set
        End Property

        Public Property BEZEICHNUNG As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, K185Table).BEZEICHNUNGColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, K185Table).BEZEICHNUNGColumn, value)
        End Set
        End Property

        Public Property DBCONNECTION As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, K185Table).DBCONNECTIONColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, K185Table).DBCONNECTIONColumn, value)
        End Set
        End Property

        ''' <summary>
        ''' ISTZWEIGSTELLE goes through Get(Of Integer) and Set(Of Integer), matching the Integer
        ''' column it wraps.
        ''' </summary>
        Public Property ISTZWEIGSTELLE As Integer
        Get
            Return Me.Get(Of Integer)(DirectCast(_container, K185Table).ISTZWEIGSTELLEColumn)
        End Get
        Set
            Me.Set(Of Integer)(DirectCast(_container, K185Table).ISTZWEIGSTELLEColumn, value)
        End Set
        End Property

        Public Property QPTH As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, K185Table).QPTHColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, K185Table).QPTHColumn, value)
        End Set
        End Property

        Public Property UZPRÄFIX As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, K185Table).UZPRÄFIXColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, K185Table).UZPRÄFIXColumn, value)
        End Set
        End Property

        Public Property BULA As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, K185Table).BULAColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, K185Table).BULAColumn, value)
        End Set
        End Property


        ''' <summary>
        ''' Default indexed property returning the rowIndex-th K185ST01 child among rows whose
        ''' REFPKEY equals this PKEY. Without ensureRow a missing position gives Nothing; with
        ''' ensureRow, rows are appended until the position exists and the last one added is
        ''' returned. Being Default, row(i) and row(i, True) both call it.
        ''' </summary>
        Default Public ReadOnly Property K185ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As K185ST01View.K185ST01Table.K185ST01Row
        Get
        
            '------- Check Child Table Properties -------
            Dim table = DirectCast(GetSafeChildTableProperties("K185ST01"), K185ST01View.K185ST01Table)
                
    

            'Attention: Addressing Index via K185ST01_Row(rowIndex) starts with 0 (1. Record = 0)


            Dim result As K185ST01View.K185ST01Table.K185ST01Row

            ' Retreive Rows from Index...
            Dim rc = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

            ' A position inside the current children returns that row directly: with three
            ' children, rowIndex 1 gives rc(1) and nothing is created.
            If rc.Count > rowIndex Then
                result = DirectCast(rc(rowIndex), K185ST01View.K185ST01Table.K185ST01Row)
            Else
                ' Trace: two children exist and rowIndex is 4, so rows with IDX 2, 3 and 4 are
                ' added and the one with IDX 4 is returned. With no children and rowIndex 0, a
                ' single row with IDX 0 is added.
                If ensureRow Then
                    ' expand all lower levels rather than gaps ...
                    Do
                        ' Each new child gets a GUID in N format, 32 hex digits without hyphens,
                        ' as PKEY, replacing the key NewRow seeded, and this row's PKEY as REFPKEY
                        ' so the index files it under this parent.
                        result = DirectCast(table.NewRow(), K185ST01View.K185ST01Table.K185ST01Row)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY

                        result.IDX = rc.Count ' assumes all lower levels correctly filled ...
                        ' The loop condition re-reads rc.Count, so AddRow has to make the new row
                        ' show up in rc; the loop ends only because rc grows by one on each pass.
                        table.AddRow(result)

                    Loop While rc.Count <= rowIndex
                Else
                    ' With ensureRow False and too few children, the result is Nothing, and
                    ' callers must handle that.
                    result = Nothing
                End If
            End If
            Return result
            End Get
        End Property

        ''' <summary>
        ''' Lists every K185ST01 child of this row through the REFPKEY index. Unlike the indexed
        ''' property with ensureRow, it never adds rows.
        ''' </summary>
        Public ReadOnly Property K185ST01_Rows() As IEnumerable(Of K185ST01View.K185ST01Table.K185ST01Row)
            Get
                '------- Check Child Table Properties -------
                Dim table = DirectCast(GetSafeChildTableProperties("K185ST01"), K185ST01View.K185ST01Table)

                Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of K185ST01View.K185ST01Table.K185ST01Row)()

            End Get
        End Property


        ''' <summary>
        ''' Returns the first KOSTNR row whose REFPKEY equals this PKEY, creating and adding one
        ''' when none exists. KOSTNR and KOSTNR_DESC both go through here, so even reading either of
        ''' them adds a KOSTNR row the first time for each K185 row.
        ''' </summary>
        Public ReadOnly Property KOSTNR_Row As KOSTNRTable.KOSTNRRow
        Get
        
            '------- Check Child Table Properties -------
            Dim table = DirectCast(GetSafeChildTableProperties("KOSTNR"), KOSTNRTable)
                
    
          Dim result As KOSTNRTable.KOSTNRRow

            ' Retreive Rows from Index...
            Dim rc = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

            ' Only rc(0) is used: if two rows share this REFPKEY, the second is never read or
            ' written through these properties.
            If rc.Count <> 0 Then
                result = DirectCast(rc(0), KOSTNRTable.KOSTNRRow)
            Else
                ' The new row gets a GUID as PKEY and this row's PKEY as REFPKEY, and is added at
                ' once so the next read finds it through the index instead of creating another.
                result = DirectCast(table.NewRow(), KOSTNRTable.KOSTNRRow)
                result.PKEY = System.Guid.NewGuid().ToString("N")
                result.REFPKEY = PKEY
            
                table.AddRow(result)
            End If
            Return result
            End Get
        End Property

        ''' <summary>
        ''' Reads and writes VALUEDB of the KOSTNR child row. The setter writes only when
        ''' Compare.String reports a difference, and then sets VALUE to the same string, so
        ''' KOSTNR_DESC equals the new value right after a set. Example: VALUEDB 100 set to 200
        ''' leaves VALUEDB 200 and VALUE 200; setting 100 when it is already 100 writes nothing.
        ''' </summary>
        Public Property KOSTNR As String
            Get
                Return KOSTNR_Row.VALUEDB
            End Get
            Set
                ' The child row is fetched once into rc, so the compare and both writes act on the
                ' same row with a single index lookup.
                Dim rc = KOSTNR_Row
                If Not Compare.String(rc.VALUEDB, value) Then
                    rc.VALUEDB = value
                    rc.VALUE = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the KOSTNR child row; like the KOSTNR getter it creates that row if
        ''' none exists yet.
        ''' </summary>
        Public ReadOnly Property KOSTNR_DESC As String
            Get
                Return KOSTNR_Row.VALUE
            End Get
        End Property

        ''' <summary>
        ''' Same find-or-create accessor as KOSTNR_Row, on the LAND child table.
        ''' </summary>
        Public ReadOnly Property LAND_Row As LANDTable.LANDRow
        Get
        
            '------- Check Child Table Properties -------
            Dim table = DirectCast(GetSafeChildTableProperties("LAND"), LANDTable)
                
    
          Dim result As LANDTable.LANDRow

            ' Retreive Rows from Index...
            Dim rc = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

            ' Only the first LAND row for this PKEY is used; a new one is created only when the
            ' index has none.
            If rc.Count <> 0 Then
                result = DirectCast(rc(0), LANDTable.LANDRow)
            Else
                result = DirectCast(table.NewRow(), LANDTable.LANDRow)
                result.PKEY = System.Guid.NewGuid().ToString("N")
                result.REFPKEY = PKEY
            
                table.AddRow(result)
            End If
            Return result
            End Get
        End Property

        ''' <summary>
        ''' Like KOSTNR, but a change also clears VALUE1 and VALUE2. Example: VALUEDB A with VALUE1
        ''' and VALUE2 filled, set to B, gives VALUEDB B, VALUE B and both VALUE1 and VALUE2
        ''' Nothing; setting A when it is already A changes nothing, so VALUE1 and VALUE2 keep their
        ''' contents.
        ''' </summary>
        Public Property LAND As String
            Get
                Return LAND_Row.VALUEDB
            End Get
            Set
                Dim rc = LAND_Row
                If Not Compare.String(rc.VALUEDB, value) Then
                    rc.VALUEDB = value
                    rc.VALUE = value
                    ' Clearing these two means neither survives a change of VALUEDB made through
                    ' this setter; the view exposes them as LAND_VALUE1 and LAND_VALUE2.
                    rc.VALUE1 = Nothing
                    rc.VALUE2 = Nothing
                End If
            End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the LAND row, which the LAND setter overwrites with the raw value on
        ''' each change.
        ''' </summary>
        Public ReadOnly Property LAND_DESC As String
            Get
                Return LAND_Row.VALUE
            End Get
        End Property

        ''' <summary>
        ''' Find-or-create accessor for the USERDATAENIDBER child row that backs LastModifiedBy and
        ''' LastModifiedBy_DESC.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
        Get
        
            '------- Check Child Table Properties -------
            Dim table = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                
    
          Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow

            ' Retreive Rows from Index...
            Dim rc = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

            If rc.Count <> 0 Then
                result = DirectCast(rc(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
                result = DirectCast(table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                result.PKEY = System.Guid.NewGuid().ToString("N")
                result.REFPKEY = PKEY
            
                table.AddRow(result)
            End If
            Return result
            End Get
        End Property

        ''' <summary>
        ''' Reads and writes VALUEDB of the USERDATAENIDBER row with the same compare-then-write
        ''' rule as KOSTNR; the row's ID columns are left untouched.
        ''' </summary>
        Public Property LastModifiedBy As String
            Get
                Return USERDATAENIDBER_Row.VALUEDB
            End Get
            Set
                Dim rc = USERDATAENIDBER_Row
                If Not Compare.String(rc.VALUEDB, value) Then
                    rc.VALUEDB = value
                    rc.VALUE = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the same row, which equals LastModifiedBy right after a change made
        ''' through its setter.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
            Get
                Return USERDATAENIDBER_Row.VALUE
            End Get
        End Property

        ''' <summary>
        ''' Find-or-create accessor for the USERDATZUIDBER child row that backs Author and
        ''' Author_DESC.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
        Get
        
            '------- Check Child Table Properties -------
            Dim table = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                
    
          Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow

            ' Retreive Rows from Index...
            Dim rc = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

            If rc.Count <> 0 Then
                result = DirectCast(rc(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
                result = DirectCast(table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                result.PKEY = System.Guid.NewGuid().ToString("N")
                result.REFPKEY = PKEY
            
                table.AddRow(result)
            End If
            Return result
            End Get
        End Property

        ''' <summary>
        ''' Same pattern as LastModifiedBy on USERDATZUIDBER: a write happens only when
        ''' Compare.String reports a difference, and then VALUEDB and VALUE are set together.
        ''' </summary>
        Public Property Author As String
            Get
                Return USERDATZUIDBER_Row.VALUEDB
            End Get
            Set
                Dim rc = USERDATZUIDBER_Row
                If Not Compare.String(rc.VALUEDB, value) Then
                    rc.VALUEDB = value
                    rc.VALUE = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the USERDATZUIDBER row; reading it can add that row just like Author.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
            Get
                Return USERDATZUIDBER_Row.VALUE
            End Get
        End Property

    End Class

End Class 

    ' Neue Klasse to provide Table KOSTNR
Public Class KOSTNRTable
    Inherits ObroFen.Data.Specialized.ModelTable
    ''' <summary>
    ''' Columns of the KOSTNR child table: PKEY, REFPKEY pointing at the owning K185 row, IDX and
    ''' five value columns. K185Row.KOSTNR uses only VALUEDB and VALUE; the view exposes all five
    ''' value columns.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    ''' <summary>
    ''' Parameterless constructor used by Clone; it has no parent table.
    ''' </summary>
    Protected Sub New()
        MyBase.New("KOSTNR")

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()

        InitClass()
    End Sub

    ''' <summary>
    ''' Called by K185Table.CreateChildTables with the main table as parentTable. K185Table then
    ''' expects a table named KOSTNR with a REFPKEY column when it creates the K185_KOSTNR relation.
    ''' </summary>
    Public Sub New(parentTable As K185Table)
        MyBase.New("KOSTNR", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        ' AddColumns follows the assignments for the same reason as in K185Table: it adds the
        ' field values, which are Nothing until assigned.
        AddColumns()

        InitClass()
    End Sub

    ''' <summary>
    ''' Clone starts from the parameterless constructor, so the instance handed to InitClone has no
    ''' parent table.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New KOSTNRTable())
    End Function

    ''' <summary>
    ''' Adds the eight columns. REFPKEY has to stay among them, because K185Table.CreateRelation and
    ''' the index lookups in K185Row address it.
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
        ''' Seeds the primary key from the row's RowIdentifier; K185Row.KOSTNR_Row overwrites it
        ''' with a GUID right after NewRow when it creates a child.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
        End Function

        ''' <summary>
        ''' Creates but does not add the row; K185Row.KOSTNR_Row sets the keys first and then calls
        ''' AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New KOSTNRRow(Me))
        End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(KOSTNRRow)
        End Get
    End Property

    ''' <summary>
    ''' TextTableDB, the kind the LAND and both user tables report as well.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
            Return PatConstants.enumTableKind.TextTableDB 'TableKind - Indicator
        End Get
    End Property


    ' Neue Datenklasse für KOSTNRRow
    Public Class KOSTNRRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Every property casts _container to KOSTNRTable, so a KOSTNRRow works only inside a
        ''' KOSTNRTable.
        ''' </summary>
        Public Sub New(table As KOSTNRTable)
            MyBase.New(table)
        End Sub

    ''' <summary>
    ''' Overwritten with a GUID by K185Row.KOSTNR_Row when that accessor creates the row.
    ''' </summary>
    Public Property PKEY As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, KOSTNRTable).PKEYColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, KOSTNRTable).PKEYColumn, value)
    End Set
    End Property

        ''' <summary>
        ''' Holds the owning K185 row's PKEY; the index on this column is how K185Row finds the row.
        ''' </summary>
        Public Property REFPKEY As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, KOSTNRTable).REFPKEYColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, KOSTNRTable).REFPKEYColumn, value)
        End Set
        End Property

        ''' <summary>
        ''' K185Row.KOSTNR_Row does not set IDX when it creates a row; only K185ST01 children get an
        ''' IDX from K185Row.
        ''' </summary>
        Public Property IDX As Integer
        Get
        Return Me.Get(Of Integer)(DirectCast(_container, KOSTNRTable).IDXColumn)
        End Get
        Set
            Me.Set(Of Integer)(DirectCast(_container, KOSTNRTable).IDXColumn, value)
        End Set
        End Property

        ''' <summary>
        ''' VALUE is what K185Row.KOSTNR_DESC returns and what K185RowView shows under the display
        ''' name KOSTNR_DESC.
        ''' </summary>
        Public Property VALUE As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, KOSTNRTable).VALUEColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, KOSTNRTable).VALUEColumn, value)
        End Set
        End Property

        Public Property VALUEFIC As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, KOSTNRTable).VALUEFICColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, KOSTNRTable).VALUEFICColumn, value)
        End Set
        End Property

        Public Property VALUEQMODE As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, KOSTNRTable).VALUEQMODEColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, KOSTNRTable).VALUEQMODEColumn, value)
        End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, KOSTNRTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, KOSTNRTable).VALUEINFOCONDPARAMColumn, value)
        End Set
        End Property

        ''' <summary>
        ''' VALUEDB is what K185Row.KOSTNR gets and sets, shown as KOSTNR in K185RowView.
        ''' </summary>
        Public Property VALUEDB As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, KOSTNRTable).VALUEDBColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, KOSTNRTable).VALUEDBColumn, value)
        End Set
        End Property

    End Class

End Class 

    ' Neue Klasse to provide Table LAND
Public Class LANDTable
    Inherits ObroFen.Data.Specialized.ModelTable
    ''' <summary>
    ''' Same layout as KOSTNRTable plus VALUE1 and VALUE2, both of which K185Row.LAND clears on
    ''' every change of VALUEDB.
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
    ''' Parameterless constructor used by Clone; no parent table.
    ''' </summary>
    Protected Sub New()
        MyBase.New("LAND")

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        VALUE1Column = New ModelColumn(Of String)("VALUE1")
        VALUE2Column = New ModelColumn(Of String)("VALUE2")

        AddColumns()

        InitClass()
    End Sub

    ''' <summary>
    ''' Called by K185Table.CreateChildTables with the main table as parentTable; the K185_LAND
    ''' relation then uses this table's REFPKEY.
    ''' </summary>
    Public Sub New(parentTable As K185Table)
        MyBase.New("LAND", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        VALUE1Column = New ModelColumn(Of String)("VALUE1")
        VALUE2Column = New ModelColumn(Of String)("VALUE2")

        ' Must follow the assignments, since AddColumns adds the field values.
        AddColumns()

        InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New LANDTable())
    End Function

    ''' <summary>
    ''' Adds the ten columns, with VALUE1 and VALUE2 after VALUEDB.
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
        Columns.Add(VALUE1Column)
        Columns.Add(VALUE2Column)

    End Sub      

        ''' <summary>
        ''' Primary key seeded from RowIdentifier, then replaced by K185Row.LAND_Row with a GUID
        ''' when it creates the row.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
        End Function

        ''' <summary>
        ''' Returns a row that is not yet in the table; the caller adds it with AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New LANDRow(Me))
        End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(LANDRow)
        End Get
    End Property

    ''' <summary>
    ''' Same TextTableDB kind as the other child tables in this class.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
            Return PatConstants.enumTableKind.TextTableDB 'TableKind - Indicator
        End Get
    End Property


    ' Neue Datenklasse für LANDRow
    Public Class LANDRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Every property casts _container to LANDTable, so a LANDRow works only inside a
        ''' LANDTable.
        ''' </summary>
        Public Sub New(table As LANDTable)
            MyBase.New(table)
        End Sub

    Public Property PKEY As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, LANDTable).PKEYColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, LANDTable).PKEYColumn, value)
    End Set
    End Property

        ''' <summary>
        ''' Holds the owning K185 row's PKEY; K185Row finds the LAND row through the index on this
        ''' column.
        ''' </summary>
        Public Property REFPKEY As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, LANDTable).REFPKEYColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, LANDTable).REFPKEYColumn, value)
        End Set
        End Property

        Public Property IDX As Integer
        Get
        Return Me.Get(Of Integer)(DirectCast(_container, LANDTable).IDXColumn)
        End Get
        Set
            Me.Set(Of Integer)(DirectCast(_container, LANDTable).IDXColumn, value)
        End Set
        End Property

        Public Property VALUE As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, LANDTable).VALUEColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, LANDTable).VALUEColumn, value)
        End Set
        End Property

        Public Property VALUEFIC As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, LANDTable).VALUEFICColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, LANDTable).VALUEFICColumn, value)
        End Set
        End Property

        Public Property VALUEQMODE As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, LANDTable).VALUEQMODEColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, LANDTable).VALUEQMODEColumn, value)
        End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, LANDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, LANDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
        End Property

        ''' <summary>
        ''' VALUEDB backs K185Row.LAND and is shown as LAND in K185RowView.
        ''' </summary>
        Public Property VALUEDB As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, LANDTable).VALUEDBColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, LANDTable).VALUEDBColumn, value)
        End Set
        End Property

        ''' <summary>
        ''' VALUE1 and VALUE2 are set to Nothing by K185Row.LAND whenever VALUEDB changes there;
        ''' writes through K185RowView do not clear them.
        ''' </summary>
        Public Property VALUE1 As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, LANDTable).VALUE1Column)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, LANDTable).VALUE1Column, value)
        End Set
        End Property

        Public Property VALUE2 As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, LANDTable).VALUE2Column)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, LANDTable).VALUE2Column, value)
        End Set
        End Property

    End Class

End Class

    ' Child-Relations ...

    ' Neue Klasse to provide Table USERDATAENIDBER
Public Class USERDATAENIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable
    ''' <summary>
    ''' Child table with an ID group and a VALUE group of columns, each with FIC, QMODE,
    ''' INFOCONDPARAM and DB variants, beside PKEY, REFPKEY and IDX. K185Row.LastModifiedBy touches
    ''' only VALUEDB and VALUE, and the view exposes none of these columns.
    ''' </summary>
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

    ''' <summary>
    ''' Parameterless constructor used by Clone; no parent table.
    ''' </summary>
    Protected Sub New()
        MyBase.New("USERDATAENIDBER")

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        IDColumn = New ModelColumn(Of String)("ID")
        IDFICColumn = New ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ModelColumn(Of String)("IDDB")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()

        InitClass()
    End Sub

    ''' <summary>
    ''' Built by K185Table.CreateChildTables, which then relates its PKEY to this table's REFPKEY
    ''' under the name K185_USERDATAENIDBER.
    ''' </summary>
    Public Sub New(parentTable As K185Table)
        MyBase.New("USERDATAENIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        IDColumn = New ModelColumn(Of String)("ID")
        IDFICColumn = New ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ModelColumn(Of String)("IDDB")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()

        InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATAENIDBERTable())
    End Function

    ''' <summary>
    ''' Adds all thirteen columns; REFPKEY must stay, because the relation and the K185Row index
    ''' lookup both use it.
    ''' </summary>
    Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)

    End Sub      

        ''' <summary>
        ''' Primary key seeded from RowIdentifier and then replaced with a GUID by
        ''' K185Row.USERDATAENIDBER_Row.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
        End Function

        ''' <summary>
        ''' Returns an unadded row; K185Row.USERDATAENIDBER_Row adds it after setting PKEY and
        ''' REFPKEY.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(USERDATAENIDBERRow)
        End Get
    End Property

    ''' <summary>
    ''' TextTableDB, like the other child tables in this class.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
            Return PatConstants.enumTableKind.TextTableDB 'TableKind - Indicator
        End Get
    End Property


    ' Neue Datenklasse für USERDATAENIDBERRow
    Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Properties cast _container to USERDATAENIDBERTable, so the row must live in that table.
        ''' </summary>
        Public Sub New(table As USERDATAENIDBERTable)
            MyBase.New(table)
        End Sub

    Public Property PKEY As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
    End Set
    End Property

        Public Property REFPKEY As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
        End Set
        End Property

        Public Property IDX As Integer
        Get
        Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
        End Get
        Set
            Me.Set(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
        End Set
        End Property

        ''' <summary>
        ''' The ID group of columns is never read or written by K185Row; only VALUEDB and VALUE are.
        ''' </summary>
        Public Property ID As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
        End Set
        End Property

        Public Property IDFIC As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
        End Set
        End Property

        Public Property IDQMODE As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
        End Set
        End Property

        Public Property IDINFOCONDPARAM As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
        End Property

        Public Property IDDB As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
        End Set
        End Property

        Public Property VALUE As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
        End Set
        End Property

        Public Property VALUEFIC As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
        End Set
        End Property

        Public Property VALUEQMODE As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
        End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
        End Property

        ''' <summary>
        ''' VALUEDB backs K185Row.LastModifiedBy; VALUE backs LastModifiedBy_DESC and is overwritten
        ''' with the same string on each change.
        ''' </summary>
        Public Property VALUEDB As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
        End Set
        End Property

    End Class

End Class

    ' Neue Klasse to provide Table USERDATZUIDBER
Public Class USERDATZUIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable
    ''' <summary>
    ''' Same thirteen columns as USERDATAENIDBERTable; K185Row.Author and Author_DESC use its
    ''' VALUEDB and VALUE.
    ''' </summary>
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

    ''' <summary>
    ''' Parameterless constructor used by Clone; no parent table.
    ''' </summary>
    Protected Sub New()
        MyBase.New("USERDATZUIDBER")

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        IDColumn = New ModelColumn(Of String)("ID")
        IDFICColumn = New ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ModelColumn(Of String)("IDDB")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()

        InitClass()
    End Sub

    ''' <summary>
    ''' Built by K185Table.CreateChildTables; the K185_USERDATZUIDBER relation links the main PKEY
    ''' to this table's REFPKEY.
    ''' </summary>
    Public Sub New(parentTable As K185Table)
        MyBase.New("USERDATZUIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        IDColumn = New ModelColumn(Of String)("ID")
        IDFICColumn = New ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ModelColumn(Of String)("IDDB")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()

        InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATZUIDBERTable())
    End Function

    ''' <summary>
    ''' Adds all thirteen columns in the same order as USERDATAENIDBERTable.
    ''' </summary>
    Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)

    End Sub      

        ''' <summary>
        ''' Primary key seeded from RowIdentifier, then replaced with a GUID by
        ''' K185Row.USERDATZUIDBER_Row.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
        End Function

        ''' <summary>
        ''' Returns a row not yet added; the creating accessor in K185Row adds it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(USERDATZUIDBERRow)
        End Get
    End Property

    ''' <summary>
    ''' TextTableDB, like the other child tables in this class.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
            Return PatConstants.enumTableKind.TextTableDB 'TableKind - Indicator
        End Get
    End Property


    ' Neue Datenklasse für USERDATZUIDBERRow
    Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Properties cast _container to USERDATZUIDBERTable, so the row must live in that table.
        ''' </summary>
        Public Sub New(table As USERDATZUIDBERTable)
            MyBase.New(table)
        End Sub

    Public Property PKEY As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
    End Set
    End Property

        Public Property REFPKEY As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
        End Set
        End Property

        Public Property IDX As Integer
        Get
        Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
        End Get
        Set
            Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
        End Set
        End Property

        ''' <summary>
        ''' As in USERDATAENIDBERTable, the ID columns are not used by K185Row.
        ''' </summary>
        Public Property ID As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
        End Set
        End Property

        Public Property IDFIC As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
        End Set
        End Property

        Public Property IDQMODE As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
        End Set
        End Property

        Public Property IDINFOCONDPARAM As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
        End Property

        Public Property IDDB As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
        End Set
        End Property

        Public Property VALUE As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
        End Set
        End Property

        Public Property VALUEFIC As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
        End Set
        End Property

        Public Property VALUEQMODE As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
        End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
        End Property

        ''' <summary>
        ''' VALUEDB backs K185Row.Author; VALUE backs Author_DESC.
        ''' </summary>
        Public Property VALUEDB As String
        Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
        End Get
        Set
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
        End Set
        End Property

    End Class

End Class

    Partial Public Class K185RowView
        Inherits ModelRowView

        ''' <summary>
        ''' Each property casts _container to K185View and goes through the matching view column
        ''' field, so CreateColumns must have run first. DisplayName sets the caption that
        ''' property-descriptor based UIs show; for main-table columns it is the bare column name
        ''' without the K185_ prefix.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEZEICHNUNG")>
        Public Property K185_BEZEICHNUNG() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).K185_BEZEICHNUNGColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).K185_BEZEICHNUNGColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BULA")>
        Public Property K185_BULA() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).K185_BULAColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).K185_BULAColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The date properties use Get(Of Date) and Set(Of Date) on the Date view columns, matching
        ''' their declared type.
        ''' </summary>
        <System.ComponentModel.DisplayName("DATUMÄN1")>
        Public Property K185_DATUMÄN1() As Date
            Get
                Return Me.Get(Of Date)(DirectCast(_container, K185View).K185_DATUMÄN1Column)
            End Get
            Set(value As Date)
                Me.Set(Of Date)(DirectCast(_container, K185View).K185_DATUMÄN1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DATUMÄN2")>
        Public Property K185_DATUMÄN2() As Date
            Get
                Return Me.Get(Of Date)(DirectCast(_container, K185View).K185_DATUMÄN2Column)
            End Get
            Set(value As Date)
                Me.Set(Of Date)(DirectCast(_container, K185View).K185_DATUMÄN2Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DATUMÄN3")>
        Public Property K185_DATUMÄN3() As Date
            Get
                Return Me.Get(Of Date)(DirectCast(_container, K185View).K185_DATUMÄN3Column)
            End Get
            Set(value As Date)
                Me.Set(Of Date)(DirectCast(_container, K185View).K185_DATUMÄN3Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DATUMZU")>
        Public Property K185_DATUMZU() As Date
            Get
                Return Me.Get(Of Date)(DirectCast(_container, K185View).K185_DATUMZUColumn)
            End Get
            Set(value As Date)
                Me.Set(Of Date)(DirectCast(_container, K185View).K185_DATUMZUColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("DBCONNECTION")>
        Public Property K185_DBCONNECTION() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).K185_DBCONNECTIONColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).K185_DBCONNECTIONColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Integer property over the Integer view column; its type has to match
        ''' K185_ISTZWEIGSTELLEColumn.
        ''' </summary>
        <System.ComponentModel.DisplayName("ISTZWEIGSTELLE")>
        Public Property K185_ISTZWEIGSTELLE() As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, K185View).K185_ISTZWEIGSTELLEColumn)
            End Get
            Set(value As Integer)
                Me.Set(Of Integer)(DirectCast(_container, K185View).K185_ISTZWEIGSTELLEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This column wraps the main table's PKEY, the value K185Row matches against REFPKEY in
        ''' every child table, so a new value here bears on how child rows are found.
        ''' </summary>
        <System.ComponentModel.DisplayName("PKEY")>
        Public Property K185_PKEY() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).K185_PKEYColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).K185_PKEYColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("QPTH")>
        Public Property K185_QPTH() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).K185_QPTHColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).K185_QPTHColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERÄN1")>
        Public Property K185_USERÄN1() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).K185_USERÄN1Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).K185_USERÄN1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERÄN2")>
        Public Property K185_USERÄN2() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).K185_USERÄN2Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).K185_USERÄN2Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERÄN3")>
        Public Property K185_USERÄN3() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).K185_USERÄN3Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).K185_USERÄN3Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("USERZU")>
        Public Property K185_USERZU() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).K185_USERZUColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).K185_USERZUColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("UZPRÄFIX")>
        Public Property K185_UZPRÄFIX() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).K185_UZPRÄFIXColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).K185_UZPRÄFIXColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' Display name KOSTNR_DESC matches K185Row.KOSTNR_DESC, which reads the same VALUE column.
        ''' </summary>
        <System.ComponentModel.DisplayName("KOSTNR_DESC")>
        Public Property KOSTNR_VALUE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).KOSTNR_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).KOSTNR_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as KOSTNR, the VALUEDB column behind K185Row.KOSTNR. This setter writes
        ''' VALUEDB alone: it neither compares first nor copies the value into VALUE, as
        ''' K185Row.KOSTNR does.
        ''' </summary>
        <System.ComponentModel.DisplayName("KOSTNR")>
        Public Property KOSTNR_VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).KOSTNR_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).KOSTNR_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The remaining KOSTNR columns use their full view name as display name.
        ''' </summary>
        <System.ComponentModel.DisplayName("KOSTNR_VALUEFIC")>
        Public Property KOSTNR_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).KOSTNR_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).KOSTNR_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KOSTNR_VALUEINFOCONDPARAM")>
        Public Property KOSTNR_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).KOSTNR_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).KOSTNR_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KOSTNR_VALUEQMODE")>
        Public Property KOSTNR_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).KOSTNR_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).KOSTNR_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Display name LAND_DESC matches K185Row.LAND_DESC, which reads the same VALUE column.
        ''' </summary>
        <System.ComponentModel.DisplayName("LAND_DESC")>
        Public Property LAND_VALUE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).LAND_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).LAND_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Writable here; K185Row.LAND sets it to Nothing on its next change of VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("LAND_VALUE1")>
        Public Property LAND_VALUE1() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).LAND_VALUE1Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).LAND_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LAND_VALUE2")>
        Public Property LAND_VALUE2() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).LAND_VALUE2Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).LAND_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as LAND. Writing here sets VALUEDB only and leaves VALUE, VALUE1 and VALUE2 as
        ''' they are, unlike K185Row.LAND.
        ''' </summary>
        <System.ComponentModel.DisplayName("LAND")>
        Public Property LAND_VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).LAND_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).LAND_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LAND_VALUEFIC")>
        Public Property LAND_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).LAND_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).LAND_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LAND_VALUEINFOCONDPARAM")>
        Public Property LAND_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).LAND_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).LAND_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Last LAND column; like the other QMODE, FIC and INFOCONDPARAM columns it is passed
        ''' straight through with no logic of its own.
        ''' </summary>
        <System.ComponentModel.DisplayName("LAND_VALUEQMODE")>
        Public Property LAND_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, K185View).LAND_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, K185View).LAND_VALUEQMODEColumn, value)
            End Set
        End Property

    End Class

End Class 
End Namespace
