' Defines a typed in-memory model for BV_LANDSLDTAUSBER records that sit under a K070 parent: a
' main table with key and ID columns, three child tables (LANDSLDTAUSBER, LANDSLDTBER,
' LANDSLINFOBER), each linked from its REFPKEY to the main table's PKEY, and a flat view that puts
' one value group from each child beside the main row's IDs. The main table, when built with a
' K070 parent, creates the three children and then the three PKEY-to-REFPKEY relations; the view's
' CreateColumns later looks the four tables up by name and exposes 22 columns over them. A main
' row reaches its child row in each table through a *_Row property, which creates and adds that
' child with a fresh GUID key the first time none is found, so even plain reads can add rows. The
' row setters keep a child's VALUEDB and VALUE in step by writing both whenever the stored VALUEDB
' changes.
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic


Namespace BaseTypes.P6.K070

    Partial Public Class BV_LANDSLDTAUSBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' The 22 fields from here on hold the view's columns, and each stays Nothing until
        ''' CreateColumns assigns it, so the read-only accessors below return Nothing before then.
        ''' The first seven wrap columns of BV_LANDSLDTAUSBERTable; the following three groups of
        ''' five wrap the VALUE-family columns of the three child tables, one group per child.
        ''' </summary>
        Protected _BV_LANDSLDTAUSBER_IDColumn As ModelColumn(Of String, String)
        Protected _BV_LANDSLDTAUSBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _BV_LANDSLDTAUSBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _BV_LANDSLDTAUSBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BV_LANDSLDTAUSBER_IDDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' ID1 and ID2 are the two main-table columns that AddColumns tags with a ColFunction
        ''' extended property; the view wraps them like the other ID columns.
        ''' </summary>
        Protected _BV_LANDSLDTAUSBER_ID1Column As ModelColumn(Of String, String)
        Protected _BV_LANDSLDTAUSBER_ID2Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' The LANDSLDTAUSBER group starts here; the table-name prefix is needed because all three
        ''' child tables use the same column names VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM
        ''' and VALUEDB.
        ''' </summary>
        Protected _LANDSLDTAUSBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _LANDSLDTAUSBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LANDSLDTAUSBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LANDSLDTAUSBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LANDSLDTAUSBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Same five columns again, taken from the LANDSLDTBER child table.
        ''' </summary>
        Protected _LANDSLDTBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _LANDSLDTBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LANDSLDTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LANDSLDTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LANDSLDTBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Same five columns again, taken from the LANDSLINFOBER child table.
        ''' </summary>
        Protected _LANDSLINFOBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _LANDSLINFOBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LANDSLINFOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LANDSLINFOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LANDSLINFOBER_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Builds a view straight over a main table with no parent row;
        ''' BV_LANDSLDTAUSBERTable.CreateView picks this overload when its parentRow is Nothing.
        ''' Every constructor of this view passes the same view name, K070_BV_LANDSLDTAUSBER, to the
        ''' base class, so views made from a table or from any kind of parent row share that name.
        ''' </summary>
        Public Sub New(ByVal mt As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable)
            MyBase.New("K070_BV_LANDSLDTAUSBER",mt)
        End Sub
        
        ''' <summary>
        ''' View scoped to a K070 parent given as a row view, together with the relation that links
        ''' it; CreateView uses this overload when the parent row's runtime type is
        ''' K070View.K070RowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As K070View.K070RowView,ByVal relation As ModelRelation)
            MyBase.New("K070_BV_LANDSLDTAUSBER",parentRow, relation)
        End Sub
        
        ''' <summary>
        ''' Same scoping, but from a raw K070Table.K070Row rather than its row view; CreateView
        ''' tests for this type second.
        ''' </summary>
        Public Sub New(ByVal parentRow As K070View.K070Table.K070Row,ByVal relation As ModelRelation)
            MyBase.New("K070_BV_LANDSLDTAUSBER",parentRow, relation)
        End Sub
        
        ''' <summary>
        ''' Takes a row view of this same view type as the parent, so a BV_LANDSLDTAUSBER view can
        ''' be opened under one of its own rows through the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERRowView,ByVal relation As ModelRelation)
            MyBase.New("K070_BV_LANDSLDTAUSBER",parentRow, relation)
        End Sub
        
        ''' <summary>
        ''' Raw-row counterpart of the previous overload, used when the parent is a
        ''' BV_LANDSLDTAUSBERRow rather than its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow,ByVal relation As ModelRelation)
            MyBase.New("K070_BV_LANDSLDTAUSBER",parentRow, relation)
        End Sub
        
        ''' <summary>
        ''' Fetches the four tables from _tables by name and wraps their source columns as view
        ''' columns. The keys must equal the names the tables hand to their base constructors
        ''' (BV_LANDSLDTAUSBER, LANDSLDTAUSBER, LANDSLDTBER, LANDSLINFOBER), and a table of the
        ''' wrong type under a key makes CType throw InvalidCastException. PKEY, REFPKEY and IDX of
        ''' every table are left out, so the view ends with 7 main columns plus 3 × 5 child columns,
        ''' 22 in all.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim t As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable = CType(_tables.Value("BV_LANDSLDTAUSBER"),BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable)
            ' ct1 to ct3 are the child tables; since their column names match, the view names
            ' built below carry the child table's name as prefix to keep them apart.
            Dim ct1 As BV_LANDSLDTAUSBERView.LANDSLDTAUSBERTable = CType(_tables.Value("LANDSLDTAUSBER"),BV_LANDSLDTAUSBERView.LANDSLDTAUSBERTable)
            Dim ct2 As BV_LANDSLDTAUSBERView.LANDSLDTBERTable = CType(_tables.Value("LANDSLDTBER"),BV_LANDSLDTAUSBERView.LANDSLDTBERTable)
            Dim ct3 As BV_LANDSLDTAUSBERView.LANDSLINFOBERTable = CType(_tables.Value("LANDSLINFOBER"),BV_LANDSLDTAUSBERView.LANDSLINFOBERTable)
            ' Each view column gets a view-level name and the source column it reads through; the
            ' two trailing arguments are Nothing for every column built here.
            _BV_LANDSLDTAUSBER_IDColumn = New ModelColumn(Of String, String)("BV_LANDSLDTAUSBER_ID", t.IDColumn, Nothing, Nothing)
            ' Each column is added right after it is created, so the field and the entry in
            ' Columns are the same object that the accessors later return.
            Columns.Add(_BV_LANDSLDTAUSBER_IDColumn)
            _BV_LANDSLDTAUSBER_IDFICColumn = New ModelColumn(Of String, String)("BV_LANDSLDTAUSBER_IDFIC", t.IDFICColumn, Nothing, Nothing)
            Columns.Add(_BV_LANDSLDTAUSBER_IDFICColumn)
            _BV_LANDSLDTAUSBER_IDQMODEColumn = New ModelColumn(Of String, String)("BV_LANDSLDTAUSBER_IDQMODE", t.IDQMODEColumn, Nothing, Nothing)
            Columns.Add(_BV_LANDSLDTAUSBER_IDQMODEColumn)
            _BV_LANDSLDTAUSBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_LANDSLDTAUSBER_IDINFOCONDPARAM", t.IDINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_BV_LANDSLDTAUSBER_IDINFOCONDPARAMColumn)
            _BV_LANDSLDTAUSBER_IDDBColumn = New ModelColumn(Of String, String)("BV_LANDSLDTAUSBER_IDDB", t.IDDBColumn, Nothing, Nothing)
            Columns.Add(_BV_LANDSLDTAUSBER_IDDBColumn)
            ' ID1 and ID2 of the source table become BV_LANDSLDTAUSBER_ID1 and
            ' BV_LANDSLDTAUSBER_ID2 in the view; the ColFunction tags set on the source columns in
            ' AddColumns are not copied onto these view columns here.
            _BV_LANDSLDTAUSBER_ID1Column = New ModelColumn(Of String, String)("BV_LANDSLDTAUSBER_ID1", t.ID1Column, Nothing, Nothing)
            Columns.Add(_BV_LANDSLDTAUSBER_ID1Column)
            _BV_LANDSLDTAUSBER_ID2Column = New ModelColumn(Of String, String)("BV_LANDSLDTAUSBER_ID2", t.ID2Column, Nothing, Nothing)
            Columns.Add(_BV_LANDSLDTAUSBER_ID2Column)
            ' Child columns start here: the source is ct1's column, not a main-table column, so
            ' these view cells read from the LANDSLDTAUSBER table rather than from
            ' BV_LANDSLDTAUSBER.
            _LANDSLDTAUSBER_VALUEColumn = New ModelColumn(Of String, String)("LANDSLDTAUSBER_VALUE", ct1.VALUEColumn, Nothing, Nothing)
            Columns.Add(_LANDSLDTAUSBER_VALUEColumn)
            _LANDSLDTAUSBER_VALUEFICColumn = New ModelColumn(Of String, String)("LANDSLDTAUSBER_VALUEFIC", ct1.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_LANDSLDTAUSBER_VALUEFICColumn)
            _LANDSLDTAUSBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("LANDSLDTAUSBER_VALUEQMODE", ct1.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_LANDSLDTAUSBER_VALUEQMODEColumn)
            _LANDSLDTAUSBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LANDSLDTAUSBER_VALUEINFOCONDPARAM", ct1.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_LANDSLDTAUSBER_VALUEINFOCONDPARAMColumn)
            ' VALUEDB of LANDSLDTAUSBER is the column the table row's LANDSLDTAUS property reads
            ' and compares; VALUE, two lines up, is the one LANDSLDTAUS_DESC returns.
            _LANDSLDTAUSBER_VALUEDBColumn = New ModelColumn(Of String, String)("LANDSLDTAUSBER_VALUEDB", ct1.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_LANDSLDTAUSBER_VALUEDBColumn)
            ' Second group, sourced from ct2 (LANDSLDTBER), in the same five-column order as the
            ' first.
            _LANDSLDTBER_VALUEColumn = New ModelColumn(Of String, String)("LANDSLDTBER_VALUE", ct2.VALUEColumn, Nothing, Nothing)
            Columns.Add(_LANDSLDTBER_VALUEColumn)
            _LANDSLDTBER_VALUEFICColumn = New ModelColumn(Of String, String)("LANDSLDTBER_VALUEFIC", ct2.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_LANDSLDTBER_VALUEFICColumn)
            _LANDSLDTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("LANDSLDTBER_VALUEQMODE", ct2.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_LANDSLDTBER_VALUEQMODEColumn)
            _LANDSLDTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LANDSLDTBER_VALUEINFOCONDPARAM", ct2.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_LANDSLDTBER_VALUEINFOCONDPARAMColumn)
            _LANDSLDTBER_VALUEDBColumn = New ModelColumn(Of String, String)("LANDSLDTBER_VALUEDB", ct2.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_LANDSLDTBER_VALUEDBColumn)
            ' Third group, sourced from ct3 (LANDSLINFOBER), in the same order again.
            _LANDSLINFOBER_VALUEColumn = New ModelColumn(Of String, String)("LANDSLINFOBER_VALUE", ct3.VALUEColumn, Nothing, Nothing)
            Columns.Add(_LANDSLINFOBER_VALUEColumn)
            _LANDSLINFOBER_VALUEFICColumn = New ModelColumn(Of String, String)("LANDSLINFOBER_VALUEFIC", ct3.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_LANDSLINFOBER_VALUEFICColumn)
            _LANDSLINFOBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("LANDSLINFOBER_VALUEQMODE", ct3.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_LANDSLINFOBER_VALUEQMODEColumn)
            _LANDSLINFOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LANDSLINFOBER_VALUEINFOCONDPARAM", ct3.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_LANDSLINFOBER_VALUEINFOCONDPARAMColumn)
            _LANDSLINFOBER_VALUEDBColumn = New ModelColumn(Of String, String)("LANDSLINFOBER_VALUEDB", ct3.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_LANDSLINFOBER_VALUEDBColumn)
        End Sub
        
        ''' <summary>
        ''' Accessors for the view columns; each returns the field CreateColumns filled, and
        ''' BV_LANDSLDTAUSBERRowView reads and writes every one of its cells through these
        ''' properties, so renaming one means changing the row view as well.
        ''' </summary>
        Public ReadOnly Property BV_LANDSLDTAUSBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_LANDSLDTAUSBER_IDColumn
            End Get
        End Property
        
        Public ReadOnly Property BV_LANDSLDTAUSBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_LANDSLDTAUSBER_IDFICColumn
            End Get
        End Property
        
        Public ReadOnly Property BV_LANDSLDTAUSBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_LANDSLDTAUSBER_IDQMODEColumn
            End Get
        End Property
        
        Public ReadOnly Property BV_LANDSLDTAUSBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_LANDSLDTAUSBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        
        Public ReadOnly Property BV_LANDSLDTAUSBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_LANDSLDTAUSBER_IDDBColumn
            End Get
        End Property
        
        Public ReadOnly Property BV_LANDSLDTAUSBER_ID1Column() As ModelColumn(Of String, String)
            Get
                Return _BV_LANDSLDTAUSBER_ID1Column
            End Get
        End Property
        
        Public ReadOnly Property BV_LANDSLDTAUSBER_ID2Column() As ModelColumn(Of String, String)
            Get
                Return _BV_LANDSLDTAUSBER_ID2Column
            End Get
        End Property
        
        ''' <summary>
        ''' From here the accessors return columns whose source is a child table; the row view
        ''' labels the VALUE column of each group as *_DESC and the VALUEDB column with the bare
        ''' child table name.
        ''' </summary>
        Public ReadOnly Property LANDSLDTAUSBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLDTAUSBER_VALUEColumn
            End Get
        End Property
        
        Public ReadOnly Property LANDSLDTAUSBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLDTAUSBER_VALUEFICColumn
            End Get
        End Property
        
        Public ReadOnly Property LANDSLDTAUSBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLDTAUSBER_VALUEQMODEColumn
            End Get
        End Property
        
        Public ReadOnly Property LANDSLDTAUSBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLDTAUSBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        
        ''' <summary>
        ''' Column backing the row view's LANDSLDTAUSBER_VALUEDB property, which carries the
        ''' DisplayName LANDSLDTAUSBER.
        ''' </summary>
        Public ReadOnly Property LANDSLDTAUSBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLDTAUSBER_VALUEDBColumn
            End Get
        End Property
        
        ''' <summary>
        ''' LANDSLDTBER group accessors, same pattern as the LANDSLDTAUSBER ones above.
        ''' </summary>
        Public ReadOnly Property LANDSLDTBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLDTBER_VALUEColumn
            End Get
        End Property
        
        Public ReadOnly Property LANDSLDTBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLDTBER_VALUEFICColumn
            End Get
        End Property
        
        Public ReadOnly Property LANDSLDTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLDTBER_VALUEQMODEColumn
            End Get
        End Property
        
        Public ReadOnly Property LANDSLDTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLDTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        
        Public ReadOnly Property LANDSLDTBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLDTBER_VALUEDBColumn
            End Get
        End Property
        
        ''' <summary>
        ''' LANDSLINFOBER group accessors, the last five of the 22 view columns.
        ''' </summary>
        Public ReadOnly Property LANDSLINFOBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLINFOBER_VALUEColumn
            End Get
        End Property
        
        Public ReadOnly Property LANDSLINFOBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLINFOBER_VALUEFICColumn
            End Get
        End Property
        
        Public ReadOnly Property LANDSLINFOBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLINFOBER_VALUEQMODEColumn
            End Get
        End Property
        
        Public ReadOnly Property LANDSLINFOBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLINFOBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        
        Public ReadOnly Property LANDSLINFOBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _LANDSLINFOBER_VALUEDBColumn
            End Get
        End Property
        
        ''' <summary>
        ''' Wraps an inner table row in a BV_LANDSLDTAUSBERRowView bound to this view. innerRow must
        ''' be a BV_LANDSLDTAUSBERRow: DirectCast throws InvalidCastException for any other row
        ''' type, including rows of the three child tables.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERRowView(Me,DirectCast(innerRow,BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow))
        End Function
        
        ''' <summary>
        ''' Reports the row view type that NewRow creates; the two must change together so callers
        ''' using RowType get the type NewRow actually returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERRowView)
            End Get
        End Property
        
        ''' <summary>
        ''' Main table with one row per BV_LANDSLDTAUSBER record: PKEY as primary key, REFPKEY, IDX
        ''' and seven ID columns, ten in all. Built with a K070 parent table it also owns three
        ''' child tables whose REFPKEY points back to PKEY, and its rows reach those children
        ''' through find-or-create properties.
        ''' </summary>
        Public Class BV_LANDSLDTAUSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            
            ''' <summary>
            ''' Primary key; InitRow copies each new row's RowIdentifier into it, and every linked
            ''' child row stores this value in its own REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            
            ''' <summary>
            ''' IDX is the only Integer column here; it is created with 0 where the string columns
            ''' get Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            
            Public ReadOnly IDColumn As ModelColumn(Of String)
            
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            
            ''' <summary>
            ''' ID1 and ID2 are the only columns of this table that AddColumns gives a ColFunction
            ''' extended property.
            ''' </summary>
            Public ReadOnly ID1Column As ModelColumn(Of String)
            
            Public ReadOnly ID2Column As ModelColumn(Of String)
            
            ''' <summary>
            ''' Parameterless constructor used by Clone. It registers the same ten columns and calls
            ''' InitClass, but unlike the parent-table constructor it creates no child tables and no
            ''' relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_LANDSLDTAUSBER")
                ' The column objects must exist before AddColumns, because AddColumns adds these
                ' fields to Columns and would otherwise add Nothing.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                ' PKEY is the only column flagged IsPKey in this table; InitRow writes the row
                ' identifier through PrimaryKeyColumn.
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                ID1Column = New ModelColumn(Of String)("ID1", Nothing)
                ID2Column = New ModelColumn(Of String)("ID2", Nothing)
                Me.AddColumns
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Constructor used when the table sits under a K070 table. After its own columns are
            ''' registered it builds the three child tables and then links each to PKEY. The order
            ''' is required: CreateChildTables has to run before CreateRelation, because each
            ''' relation looks up the child's REFPKEY column by table name through Me.Column.
            ''' </summary>
            Public Sub New(ByVal parentTable As K070View.K070Table)
                MyBase.New("BV_LANDSLDTAUSBER",parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
                ID1Column = New ModelColumn(Of String)("ID1", Nothing)
                ID2Column = New ModelColumn(Of String)("ID2", Nothing)
                Me.AddColumns
                ' Children first, so the Me.Column("…", "REFPKEY") lookups on the next three lines
                ' have tables to resolve against.
                Me.CreateChildTables
                ' Each relation pairs this table's PKEY with a child's REFPKEY, the same pairing
                ' the row's *_Row properties use when they search the REFPKEY index for Me.PKEY
                ' and when they fill REFPKEY on a new child. The last argument is True for all
                ' three relations.
                CreateRelation("BV_LANDSLDTAUSBER_LANDSLDTAUSBER", Columns.Column("PKEY"), Me.Column("LANDSLDTAUSBER", "REFPKEY"), True)
                CreateRelation("BV_LANDSLDTAUSBER_LANDSLDTBER", Columns.Column("PKEY"), Me.Column("LANDSLDTBER", "REFPKEY"), True)
                CreateRelation("BV_LANDSLDTAUSBER_LANDSLINFOBER", Columns.Column("PKEY"), Me.Column("LANDSLINFOBER", "REFPKEY"), True)
                ' InitClass runs last, after the columns, child tables and relations are all in
                ' place.
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' The copy target comes from the protected constructor, so it starts with the ten
            ''' columns but without child tables or relations, and is handed to InitClone for the
            ''' rest of the copy.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable)
            End Function
            
            ''' <summary>
            ''' Registers the ten column fields, keys first, then IDX and the ID columns. Both
            ''' constructors call it, so a column added here appears both in tables built under a
            ''' K070 parent and in clones.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.ID1Column)
                ' Each ColFunction tag is set right after its column is added; ID1 and ID2 carry
                ' different values, and no other column in this table gets one.
                Me.ID1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Me.Columns.Add(Me.ID2Column)
                Me.ID2Column.ExtendedProperties("ColFunction") = "BULAANZ"
            End Sub
            
            ''' <summary>
            ''' Builds the three child tables, each given Me as its parent table. It is Overridable,
            ''' but the parent-table constructor still creates relations to LANDSLDTAUSBER,
            ''' LANDSLDTBER and LANDSLINFOBER afterwards, so an override must still provide tables
            ''' with those names and a REFPKEY column, and the view's CreateColumns looks the same
            ''' names up again.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim ct1 As BV_LANDSLDTAUSBERView.LANDSLDTAUSBERTable = New BV_LANDSLDTAUSBERView.LANDSLDTAUSBERTable(Me)
                Dim ct2 As BV_LANDSLDTAUSBERView.LANDSLDTBERTable = New BV_LANDSLDTAUSBERView.LANDSLDTBERTable(Me)
                Dim ct3 As BV_LANDSLDTAUSBERView.LANDSLINFOBERTable = New BV_LANDSLDTAUSBERView.LANDSLINFOBERTable(Me)
            End Sub
            
            ''' <summary>
            ''' Chooses the view constructor that matches the runtime type of parentRow. With no
            ''' parent row the view covers the whole table; each TypeOf test maps one parent type to
            ''' its own constructor, and any other type, such as a row of a child table, falls
            ''' through to MyBase.CreateView. Example: a K070Table.K070Row parent fails the first
            ''' test, matches the second, and gets a view built from that row and parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,ByVal parentRow As ModelRowBase) As ModelView
                ' Nothing means no parent scope; parentRelation is not used in this branch.
                If (parentRow Is Nothing) Then
                    Return New BV_LANDSLDTAUSBERView(Me)
                Else
                    If (TypeOf parentRow Is K070View.K070RowView) Then
                        Return New BV_LANDSLDTAUSBERView(CType(parentRow,K070View.K070RowView),parentRelation)
                    End If
                    If (TypeOf parentRow Is K070View.K070Table.K070Row) Then
                        Return New BV_LANDSLDTAUSBERView(CType(parentRow,K070View.K070Table.K070Row),parentRelation)
                    End If
                    ' A row view of this same type as parent gives a view opened under one of its
                    ' own rows.
                    If (TypeOf parentRow Is BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERRowView) Then
                        Return New BV_LANDSLDTAUSBERView(CType(parentRow,BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERRowView),parentRelation)
                    End If
                    If (TypeOf parentRow Is BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow) Then
                        Return New BV_LANDSLDTAUSBERView(CType(parentRow,BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow),parentRelation)
                    End If
                End If
                ' Reached for any non-Nothing parentRow whose type none of the four tests matched.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            
            ''' <summary>
            ''' Stamps each new row's primary key with its RowIdentifier so the row is keyed before
            ''' anyone adds it. Main rows built by NewRow keep this key unless a caller sets PKEY;
            ''' child rows made by the *_Row properties get it replaced by a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            
            ''' <summary>
            ''' Creates and keys a row through InitRow; the *_Row properties show the expected
            ''' follow-up, calling AddRow on the child table after NewRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow(Me))
            End Function
            
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_LANDSLDTAUSBERTable.BV_LANDSLDTAUSBERRow)
                End Get
            End Property
            
            ''' <summary>
            ''' The main table reports K6TYPE, while each of the three child tables reports K6TEXT.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.K6TYPE
                End Get
            End Property
            
            ''' <summary>
            ''' Typed row of the main table. Its column properties read and write through the owning
            ''' table's column fields, and three groups of properties reach the single linked row in
            ''' each child table. The row must belong to a BV_LANDSLDTAUSBERTable, because every
            ''' accessor casts _container to that type.
            ''' </summary>
            Public Class BV_LANDSLDTAUSBERRow
                Inherits ObroFen.Data.ModelRow
                
                Public Sub New(ByVal table As BV_LANDSLDTAUSBERTable)
                    MyBase.New(table)
                End Sub
                
                ''' <summary>
                ''' Every linked child row stores this value in REFPKEY. Changing PKEY after
                ''' children exist means the *_Row lookups no longer find them, and the next read of
                ''' a *_Row property creates a new child under the new key.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERTable).PKEYColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' REFPKEY of the main row is a plain column here; none of the find-or-create logic
                ''' below reads it.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' IDX reads and writes an Integer through IDXColumn, which starts at 0 when the
                ''' string columns start at Nothing.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERTable).IDXColumn, value)
                    End Set
                End Property
                
                Public Property ID() As String
                    Get
                        Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERTable).IDColumn, value)
                    End Set
                End Property
                
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERTable).IDFICColumn, value)
                    End Set
                End Property
                
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                
                Public Property IDDB() As String
                    Get
                        Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERTable).IDDBColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' Backed by ID1Column, the column tagged with a ColFunction extended property in
                ''' AddColumns; ID2 below is the other tagged column.
                ''' </summary>
                Public Property ID1() As String
                    Get
                        Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERTable).ID1Column)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERTable).ID1Column, value)
                    End Set
                End Property
                
                Public Property ID2() As String
                    Get
                        Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERTable).ID2Column)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERTable).ID2Column, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' Returns the LANDSLDTAUSBER child row whose REFPKEY equals this row's PKEY, and
                ''' creates one when none exists. The getter therefore never comes back
                ''' empty-handed, but a read can add a row to the child table. When several children
                ''' share the same REFPKEY, only the first one the index returns is used and the
                ''' others are ignored here.
                ''' </summary>
                Public ReadOnly Property LANDSLDTAUSBER_Row() As LANDSLDTAUSBERTable.LANDSLDTAUSBERRow
                    Get
                        ' The child table is resolved by name at each read, using the same name
                        ' the parent constructor used for the relation.
                        Dim ct As BV_LANDSLDTAUSBERView.LANDSLDTAUSBERTable = CType(GetSafeChildTableProperties("LANDSLDTAUSBER"),BV_LANDSLDTAUSBERView.LANDSLDTAUSBERTable)
                        ' Looks the key up in the REFPKEY index rather than scanning the child
                        ' table; the collection may hold zero, one or more rows.
                        Dim rws As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                        If rws.Count <> 0 Then
                            Return CType(rws(0),BV_LANDSLDTAUSBERView.LANDSLDTAUSBERTable.LANDSLDTAUSBERRow)
                        Else
                            ' No child yet: NewRow builds one with PKEY set to its RowIdentifier
                            ' by InitRow, and the next line replaces that key.
                            Dim r As BV_LANDSLDTAUSBERView.LANDSLDTAUSBERTable.LANDSLDTAUSBERRow = CType(ct.NewRow,BV_LANDSLDTAUSBERView.LANDSLDTAUSBERTable.LANDSLDTAUSBERRow)
                            ' Format "N" writes the GUID as 32 hexadecimal digits with no hyphens,
                            ' so a GUID usually shown as 8-4-4-4-12 groups becomes one unbroken
                            ' 32-character key.
                            r.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow, so the added row carries this PKEY and
                            ' the next read of this property can find it through the REFPKEY index
                            ' instead of adding a second child.
                            r.REFPKEY = Me.PKEY
                            ct.AddRow(r)
                            Return r
                        End If
                    End Get
                End Property
                
                ''' <summary>
                ''' Stored value of the LANDSLDTAUSBER child, kept in its VALUEDB column. Both the
                ''' getter and the setter go through LANDSLDTAUSBER_Row, so either one may create
                ''' the child row.
                ''' </summary>
                Public Property LANDSLDTAUS() As String
                    Get
                        Return Me.LANDSLDTAUSBER_Row.VALUEDB
                    End Get
                    Set
                        Dim r As BV_LANDSLDTAUSBERView.LANDSLDTAUSBERTable.LANDSLDTAUSBERRow = Me.LANDSLDTAUSBER_Row
                        ' Writes only when CommonFunctions.Compare.String reports the new value as
                        ' different from VALUEDB, and then copies it into VALUE as well. Example:
                        ' with VALUEDB "A" and VALUE "Alpha", assigning "B" leaves both at "B";
                        ' assigning a value reported equal to "A" changes nothing, so "Alpha"
                        ' stays.
                        If (Not (CommonFunctions.Compare.[String](r.VALUEDB, value))) Then
                            r.VALUEDB = value
                            r.VALUE = value
                        End If
                        r = Nothing
                    End Set
                End Property
                
                ''' <summary>
                ''' Descriptive text from the child's VALUE column. It is read-only here and is
                ''' overwritten by the LANDSLDTAUS setter whenever VALUEDB changes.
                ''' </summary>
                Public ReadOnly Property LANDSLDTAUS_DESC() As String
                    Get
                        Return Me.LANDSLDTAUSBER_Row.VALUE
                    End Get
                End Property
                
                ''' <summary>
                ''' Same find-or-create lookup as LANDSLDTAUSBER_Row, run against the LANDSLDTBER
                ''' child table: the first match on REFPKEY is returned, or a new row keyed with a
                ''' GUID is added.
                ''' </summary>
                Public ReadOnly Property LANDSLDTBER_Row() As LANDSLDTBERTable.LANDSLDTBERRow
                    Get
                        Dim ct As BV_LANDSLDTAUSBERView.LANDSLDTBERTable = CType(GetSafeChildTableProperties("LANDSLDTBER"),BV_LANDSLDTAUSBERView.LANDSLDTBERTable)
                        Dim rws As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                        If rws.Count <> 0 Then
                            Return CType(rws(0),BV_LANDSLDTAUSBERView.LANDSLDTBERTable.LANDSLDTBERRow)
                        Else
                            Dim r As BV_LANDSLDTAUSBERView.LANDSLDTBERTable.LANDSLDTBERRow = CType(ct.NewRow,BV_LANDSLDTAUSBERView.LANDSLDTBERTable.LANDSLDTBERRow)
                            ' New LANDSLDTBER children get a 32-character GUID key in place of the
                            ' RowIdentifier InitRow set.
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = Me.PKEY
                            ct.AddRow(r)
                            Return r
                        End If
                    End Get
                End Property
                
                ''' <summary>
                ''' Reads and writes VALUEDB of the LANDSLDTBER child. The setter uses the same
                ''' compare-then-write-both rule as LANDSLDTAUS, so VALUE follows every change of
                ''' VALUEDB.
                ''' </summary>
                Public Property LANDSLDT() As String
                    Get
                        Return Me.LANDSLDTBER_Row.VALUEDB
                    End Get
                    Set
                        Dim r As BV_LANDSLDTAUSBERView.LANDSLDTBERTable.LANDSLDTBERRow = Me.LANDSLDTBER_Row
                        ' An unchanged value, as judged by Compare.String, leaves any separate
                        ' description in VALUE as it is.
                        If (Not (CommonFunctions.Compare.[String](r.VALUEDB, value))) Then
                            r.VALUEDB = value
                            r.VALUE = value
                        End If
                        r = Nothing
                    End Set
                End Property
                
                ''' <summary>
                ''' VALUE of the LANDSLDTBER child; reading it can create that child through
                ''' LANDSLDTBER_Row.
                ''' </summary>
                Public ReadOnly Property LANDSLDT_DESC() As String
                    Get
                        Return Me.LANDSLDTBER_Row.VALUE
                    End Get
                End Property
                
                ''' <summary>
                ''' Find-or-create lookup for the third child table, LANDSLINFOBER, with the same
                ''' keying rules as the other two *_Row properties.
                ''' </summary>
                Public ReadOnly Property LANDSLINFOBER_Row() As LANDSLINFOBERTable.LANDSLINFOBERRow
                    Get
                        Dim ct As BV_LANDSLDTAUSBERView.LANDSLINFOBERTable = CType(GetSafeChildTableProperties("LANDSLINFOBER"),BV_LANDSLDTAUSBERView.LANDSLINFOBERTable)
                        Dim rws As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                        If rws.Count <> 0 Then
                            Return CType(rws(0),BV_LANDSLDTAUSBERView.LANDSLINFOBERTable.LANDSLINFOBERRow)
                        Else
                            Dim r As BV_LANDSLDTAUSBERView.LANDSLINFOBERTable.LANDSLINFOBERRow = CType(ct.NewRow,BV_LANDSLDTAUSBERView.LANDSLINFOBERTable.LANDSLINFOBERRow)
                            ' Same GUID "N" key for new LANDSLINFOBER children, with REFPKEY set
                            ' to this row's PKEY on the next line before AddRow.
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = Me.PKEY
                            ct.AddRow(r)
                            Return r
                        End If
                    End Get
                End Property
                
                ''' <summary>
                ''' Reads and writes VALUEDB of the LANDSLINFOBER child and mirrors each change into
                ''' VALUE, like LANDSLDTAUS and LANDSLDT.
                ''' </summary>
                Public Property LANDSLINFO() As String
                    Get
                        Return Me.LANDSLINFOBER_Row.VALUEDB
                    End Get
                    Set
                        Dim r As BV_LANDSLDTAUSBERView.LANDSLINFOBERTable.LANDSLINFOBERRow = Me.LANDSLINFOBER_Row
                        If (Not (CommonFunctions.Compare.[String](r.VALUEDB, value))) Then
                            r.VALUEDB = value
                            r.VALUE = value
                        End If
                        r = Nothing
                    End Set
                End Property
                
                ''' <summary>
                ''' VALUE of the LANDSLINFOBER child, overwritten by the LANDSLINFO setter whenever
                ''' VALUEDB changes.
                ''' </summary>
                Public ReadOnly Property LANDSLINFO_DESC() As String
                    Get
                        Return Me.LANDSLINFOBER_Row.VALUE
                    End Get
                End Property
            End Class
            
        End Class
        
        ''' <summary>
        ''' Child table attached to BV_LANDSLDTAUSBERTable. Each row holds in REFPKEY the PKEY of
        ''' one main row, plus one value group whose VALUEDB and VALUE the main row reads as
        ''' LANDSLDTAUS and LANDSLDTAUS_DESC. It has no children of its own, so its two constructors
        ''' differ only in whether a parent table is passed to the base class.
        ''' </summary>
        Public Class LANDSLDTAUSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            
            ''' <summary>
            ''' Primary key. Rows created by BV_LANDSLDTAUSBERRow.LANDSLDTAUSBER_Row get a
            ''' 32-character GUID here instead of the RowIdentifier that InitRow sets.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            
            ''' <summary>
            ''' Holds the PKEY of the owning main row; the parent's relation and the REFPKEY index
            ''' lookup in LANDSLDTAUSBER_Row both use this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            
            ''' <summary>
            ''' VALUE is returned as LANDSLDTAUS_DESC, and the view shows its column under the
            ''' display name LANDSLDTAUSBER_DESC.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            
            ''' <summary>
            ''' VALUEDB is read and compared by the LANDSLDTAUS property; the view shows its column
            ''' under the display name LANDSLDTAUSBER.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            
            ''' <summary>
            ''' Parameterless constructor used by Clone; it builds the same eight columns as the
            ''' parent-table constructor below.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LANDSLDTAUSBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Called from BV_LANDSLDTAUSBERTable.CreateChildTables with the main table as parent;
            ''' the name LANDSLDTAUSBER passed here is the one the relation, the *_Row lookup and
            ''' the view's CreateColumns all look up.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable)
                MyBase.New("LANDSLDTAUSBER",parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Copies start from the parameterless constructor, so the new table has no parent
            ''' table of its own before InitClone runs.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New BV_LANDSLDTAUSBERView.LANDSLDTAUSBERTable)
            End Function
            
            ''' <summary>
            ''' Registers eight columns: keys, IDX and the five VALUE-family columns. Unlike ID1 and
            ''' ID2 of the main table, none of them gets an extended property.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub
            
            ''' <summary>
            ''' Keys each new child row with its RowIdentifier; LANDSLDTAUSBER_Row then replaces
            ''' that key with a GUID before adding the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            
            ''' <summary>
            ''' Returns a keyed row that LANDSLDTAUSBER_Row still has to fill and add through
            ''' AddRow; the three child tables share this pattern.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New LANDSLDTAUSBERTable.LANDSLDTAUSBERRow(Me))
            End Function
            
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(LANDSLDTAUSBERTable.LANDSLDTAUSBERRow)
                End Get
            End Property
            
            ''' <summary>
            ''' K6TEXT for all three child tables, against K6TYPE for the main table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.K6TEXT
                End Get
            End Property
            
            ''' <summary>
            ''' Typed row of a LANDSLDTAUSBER table; each accessor casts _container to
            ''' LANDSLDTAUSBERTable, so the row must belong to such a table.
            ''' </summary>
            Public Class LANDSLDTAUSBERRow
                Inherits ObroFen.Data.ModelRow
                
                Public Sub New(ByVal table As LANDSLDTAUSBERTable)
                    MyBase.New(table)
                End Sub
                
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTAUSBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTAUSBERTable).PKEYColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' The find-or-create code in the main row sets this to the owning row's PKEY; a
                ''' row with any other REFPKEY is not found by that lookup.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTAUSBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTAUSBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTAUSBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTAUSBERTable).IDXColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' Written by the LANDSLDTAUS setter together with VALUEDB, so a description stored
                ''' here is replaced whenever VALUEDB changes through that setter.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTAUSBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTAUSBERTable).VALUEColumn, value)
                    End Set
                End Property
                
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTAUSBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTAUSBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTAUSBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTAUSBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTAUSBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTAUSBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' The main row compares the incoming value against this column before it writes
                ''' both VALUEDB and VALUE.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTAUSBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTAUSBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
            
        End Class
        
        ''' <summary>
        ''' Second child table, built exactly like LANDSLDTAUSBERTable but registered under the name
        ''' LANDSLDTBER; the main row reaches it through LANDSLDTBER_Row, LANDSLDT and
        ''' LANDSLDT_DESC.
        ''' </summary>
        Public Class LANDSLDTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            
            ''' <summary>
            ''' Primary key; children added by LANDSLDTBER_Row carry a GUID here.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            
            ''' <summary>
            ''' Points at the main row's PKEY through the BV_LANDSLDTAUSBER_LANDSLDTBER relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            
            ''' <summary>
            ''' Clone's constructor for this table, without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LANDSLDTBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Created by CreateChildTables with the main table as parent, under the name the
            ''' LANDSLDTBER relation looks up.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable)
                MyBase.New("LANDSLDTBER",parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Clone starts from the parameterless constructor and hands the new table to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New BV_LANDSLDTAUSBERView.LANDSLDTBERTable)
            End Function
            
            ''' <summary>
            ''' Same eight columns as LANDSLDTAUSBERTable, so the view can wrap the same five value
            ''' columns from each child.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub
            
            ''' <summary>
            ''' Row identifier as first key, later replaced by a GUID in LANDSLDTBER_Row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New LANDSLDTBERTable.LANDSLDTBERRow(Me))
            End Function
            
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(LANDSLDTBERTable.LANDSLDTBERRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Child tables report K6TEXT.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.K6TEXT
                End Get
            End Property
            
            ''' <summary>
            ''' Typed row of a LANDSLDTBER table; each accessor casts _container to
            ''' LANDSLDTBERTable.
            ''' </summary>
            Public Class LANDSLDTBERRow
                Inherits ObroFen.Data.ModelRow
                
                Public Sub New(ByVal table As LANDSLDTBERTable)
                    MyBase.New(table)
                End Sub
                
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTBERTable).PKEYColumn, value)
                    End Set
                End Property
                
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTBERTable).IDXColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' Returned as LANDSLDT_DESC and rewritten by the LANDSLDT setter whenever VALUEDB
                ''' changes.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTBERTable).VALUEColumn, value)
                    End Set
                End Property
                
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' Read by LANDSLDT and compared there before any write.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLDTBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLDTBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
            
        End Class
        
        ''' <summary>
        ''' Third child table, built like the other two but registered as LANDSLINFOBER; the main
        ''' row reaches it through LANDSLINFOBER_Row, LANDSLINFO and LANDSLINFO_DESC.
        ''' </summary>
        Public Class LANDSLINFOBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            
            ''' <summary>
            ''' Primary key; children added by LANDSLINFOBER_Row carry a GUID here.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            
            ''' <summary>
            ''' Points at the main row's PKEY through the BV_LANDSLDTAUSBER_LANDSLINFOBER relation.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            
            ''' <summary>
            ''' Clone's constructor for this table, without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LANDSLINFOBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Created by CreateChildTables with the main table as parent, under the name the
            ''' LANDSLINFOBER relation and the view's CreateColumns both use.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_LANDSLDTAUSBERView.BV_LANDSLDTAUSBERTable)
                MyBase.New("LANDSLINFOBER",parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns
                Me.InitClass
            End Sub
            
            ''' <summary>
            ''' Copy target without a parent table, then filled by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New BV_LANDSLDTAUSBERView.LANDSLINFOBERTable)
            End Function
            
            ''' <summary>
            ''' Same eight columns as the other two child tables.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub
            
            ''' <summary>
            ''' Row identifier as first key, replaced with a GUID when LANDSLINFOBER_Row creates the
            ''' row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New LANDSLINFOBERTable.LANDSLINFOBERRow(Me))
            End Function
            
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(LANDSLINFOBERTable.LANDSLINFOBERRow)
                End Get
            End Property
            
            ''' <summary>
            ''' K6TEXT, like the other child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.K6TEXT
                End Get
            End Property
            
            ''' <summary>
            ''' Typed row of a LANDSLINFOBER table; each accessor casts _container to
            ''' LANDSLINFOBERTable.
            ''' </summary>
            Public Class LANDSLINFOBERRow
                Inherits ObroFen.Data.ModelRow
                
                Public Sub New(ByVal table As LANDSLINFOBERTable)
                    MyBase.New(table)
                End Sub
                
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLINFOBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLINFOBERTable).PKEYColumn, value)
                    End Set
                End Property
                
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLINFOBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLINFOBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLINFOBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLINFOBERTable).IDXColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' Returned as LANDSLINFO_DESC and rewritten by the LANDSLINFO setter whenever
                ''' VALUEDB changes.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLINFOBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLINFOBERTable).VALUEColumn, value)
                    End Set
                End Property
                
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLINFOBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLINFOBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLINFOBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLINFOBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLINFOBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLINFOBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                
                ''' <summary>
                ''' Read by LANDSLINFO, which compares it with the new value before writing both
                ''' VALUEDB and VALUE.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container,LANDSLINFOBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(_container,LANDSLINFOBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
            
        End Class
        
        Partial Public Class BV_LANDSLDTAUSBERRowView
            Inherits ModelRowView
            
            ''' <summary>
            ''' Cells of a view row, read and written through the column accessors of the owning
            ''' BV_LANDSLDTAUSBERView; _container must be that view or DirectCast throws. Each
            ''' DisplayName gives the label the component model uses for the property; for the ID
            ''' group it is the source column's own name, without the BV_LANDSLDTAUSBER_ prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")>  _
            Public Property BV_LANDSLDTAUSBER_ID() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).BV_LANDSLDTAUSBER_IDColumn)
                End Get
                Set
                    ' Writes go through the view column's Set, which the view built over the main
                    ' table's ID column in CreateColumns.
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).BV_LANDSLDTAUSBER_IDColumn, value)
                End Set
            End Property
            
            <System.ComponentModel.DisplayName("IDFIC")>  _
            Public Property BV_LANDSLDTAUSBER_IDFIC() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).BV_LANDSLDTAUSBER_IDFICColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).BV_LANDSLDTAUSBER_IDFICColumn, value)
                End Set
            End Property
            
            <System.ComponentModel.DisplayName("IDQMODE")>  _
            Public Property BV_LANDSLDTAUSBER_IDQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).BV_LANDSLDTAUSBER_IDQMODEColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).BV_LANDSLDTAUSBER_IDQMODEColumn, value)
                End Set
            End Property
            
            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>  _
            Public Property BV_LANDSLDTAUSBER_IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).BV_LANDSLDTAUSBER_IDINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).BV_LANDSLDTAUSBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            
            <System.ComponentModel.DisplayName("IDDB")>  _
            Public Property BV_LANDSLDTAUSBER_IDDB() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).BV_LANDSLDTAUSBER_IDDBColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).BV_LANDSLDTAUSBER_IDDBColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' Backed by the view column over ID1, the source column that carries a ColFunction tag
            ''' in the main table.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID1")>  _
            Public Property BV_LANDSLDTAUSBER_ID1() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).BV_LANDSLDTAUSBER_ID1Column)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).BV_LANDSLDTAUSBER_ID1Column, value)
                End Set
            End Property
            
            <System.ComponentModel.DisplayName("ID2")>  _
            Public Property BV_LANDSLDTAUSBER_ID2() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).BV_LANDSLDTAUSBER_ID2Column)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).BV_LANDSLDTAUSBER_ID2Column, value)
                End Set
            End Property
            
            ''' <summary>
            ''' Labelled LANDSLDTAUSBER_DESC rather than by its property name: the VALUE column
            ''' carries the description, the same column LANDSLDTAUS_DESC returns on the table row.
            ''' </summary>
            <System.ComponentModel.DisplayName("LANDSLDTAUSBER_DESC")>  _
            Public Property LANDSLDTAUSBER_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTAUSBER_VALUEColumn)
                End Get
                Set
                    ' This setter writes only the VALUE cell; it does not do the VALUEDB and VALUE
                    ' pairing that the table row's LANDSLDTAUS setter does.
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTAUSBER_VALUEColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' The FIC, QMODE and INFOCONDPARAM cells keep their column names as display names in
            ''' every group.
            ''' </summary>
            <System.ComponentModel.DisplayName("LANDSLDTAUSBER_VALUEFIC")>  _
            Public Property LANDSLDTAUSBER_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTAUSBER_VALUEFICColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTAUSBER_VALUEFICColumn, value)
                End Set
            End Property
            
            <System.ComponentModel.DisplayName("LANDSLDTAUSBER_VALUEQMODE")>  _
            Public Property LANDSLDTAUSBER_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTAUSBER_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTAUSBER_VALUEQMODEColumn, value)
                End Set
            End Property
            
            <System.ComponentModel.DisplayName("LANDSLDTAUSBER_VALUEINFOCONDPARAM")>  _
            Public Property LANDSLDTAUSBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTAUSBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTAUSBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' VALUEDB is labelled with the bare child table name, LANDSLDTAUSBER, matching the
            ''' LANDSLDTAUS property on the table row that reads the same column.
            ''' </summary>
            <System.ComponentModel.DisplayName("LANDSLDTAUSBER")>  _
            Public Property LANDSLDTAUSBER_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTAUSBER_VALUEDBColumn)
                End Get
                Set
                    ' Writes VALUEDB alone; unlike LANDSLDTAUS on the table row, this setter
                    ' leaves VALUE unchanged.
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTAUSBER_VALUEDBColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' Description cell of the LANDSLDTBER group, labelled LANDSLDTBER_DESC in the same way
            ''' as the first group.
            ''' </summary>
            <System.ComponentModel.DisplayName("LANDSLDTBER_DESC")>  _
            Public Property LANDSLDTBER_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTBER_VALUEColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTBER_VALUEColumn, value)
                End Set
            End Property
            
            <System.ComponentModel.DisplayName("LANDSLDTBER_VALUEFIC")>  _
            Public Property LANDSLDTBER_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTBER_VALUEFICColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTBER_VALUEFICColumn, value)
                End Set
            End Property
            
            <System.ComponentModel.DisplayName("LANDSLDTBER_VALUEQMODE")>  _
            Public Property LANDSLDTBER_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTBER_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTBER_VALUEQMODEColumn, value)
                End Set
            End Property
            
            <System.ComponentModel.DisplayName("LANDSLDTBER_VALUEINFOCONDPARAM")>  _
            Public Property LANDSLDTBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' VALUEDB of LANDSLDTBER, labelled with the table name just as in the first group.
            ''' </summary>
            <System.ComponentModel.DisplayName("LANDSLDTBER")>  _
            Public Property LANDSLDTBER_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTBER_VALUEDBColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLDTBER_VALUEDBColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' Description cell of the LANDSLINFOBER group, labelled LANDSLINFOBER_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("LANDSLINFOBER_DESC")>  _
            Public Property LANDSLINFOBER_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLINFOBER_VALUEColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLINFOBER_VALUEColumn, value)
                End Set
            End Property
            
            <System.ComponentModel.DisplayName("LANDSLINFOBER_VALUEFIC")>  _
            Public Property LANDSLINFOBER_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLINFOBER_VALUEFICColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLINFOBER_VALUEFICColumn, value)
                End Set
            End Property
            
            <System.ComponentModel.DisplayName("LANDSLINFOBER_VALUEQMODE")>  _
            Public Property LANDSLINFOBER_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLINFOBER_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLINFOBER_VALUEQMODEColumn, value)
                End Set
            End Property
            
            <System.ComponentModel.DisplayName("LANDSLINFOBER_VALUEINFOCONDPARAM")>  _
            Public Property LANDSLINFOBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLINFOBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLINFOBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            
            ''' <summary>
            ''' VALUEDB of LANDSLINFOBER, labelled LANDSLINFOBER; this is the last of the 22 view
            ''' columns, in the order CreateColumns added them.
            ''' </summary>
            <System.ComponentModel.DisplayName("LANDSLINFOBER")>  _
            Public Property LANDSLINFOBER_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLINFOBER_VALUEDBColumn)
                End Get
                Set
                    Me.Set(DirectCast(_container,BV_LANDSLDTAUSBERView).LANDSLINFOBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class
        
    End Class
    
End Namespace
