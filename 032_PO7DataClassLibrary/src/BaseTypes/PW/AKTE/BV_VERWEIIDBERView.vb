' Holds an in-memory model of BV_VERWEIIDBER records, each of which owns rows in three child
' tables of identical shape (VERWEIIDBER, VERWEIBEMIDBER, VERWEIIPCIDBER), linked by a child
' REFPKEY equal to the owner's PKEY. BV_VERWEIIDBERTable builds its own three key columns, creates
' the child tables, and adds one PKEY-to-REFPKEY relation per child. Its row class reaches each
' child through a get-or-create accessor and exposes a value/description property pair over that
' child's VALUEDB and VALUE. BV_VERWEIIDBERView flattens the ten ID and VALUE columns of all three
' children into thirty prefixed view columns, which BV_VERWEIIDBERRowView reads and writes.
' CreateView on the table picks the view constructor that matches the kind of parent row, and the
' view's NewRow wraps each inner row in a BV_VERWEIIDBERRowView.
Option Explicit On

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTE
  Partial Public Class BV_VERWEIIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Backing fields for the thirty view columns, in three blocks of ten, one block per child
    ''' table, each block using the same ID and VALUE suffixes in the same order. They are assigned
    ''' only in CreateColumns, so until that method has run every field, and the public property
    ''' that returns it, is Nothing.
    ''' </summary>
    Protected _VERWEIIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _VERWEIIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _VERWEIIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _VERWEIIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VERWEIIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _VERWEIIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VERWEIIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VERWEIIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VERWEIIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VERWEIIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Second block of ten: the same suffixes as above, but CreateColumns builds these over the
    ''' columns of the VERWEIBEMIDBER child table.
    ''' </summary>
    Protected _VERWEIBEMIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _VERWEIBEMIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _VERWEIBEMIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _VERWEIBEMIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VERWEIBEMIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _VERWEIBEMIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VERWEIBEMIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VERWEIBEMIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VERWEIBEMIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Third block of ten, built by CreateColumns over the columns of the VERWEIIPCIDBER child
    ''' table; the field order matches the other two blocks.
    ''' </summary>
    Protected _VERWEIIPCIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _VERWEIIPCIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _VERWEIIPCIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _VERWEIIPCIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VERWEIIPCIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _VERWEIIPCIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VERWEIIPCIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VERWEIIPCIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VERWEIIPCIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over the table itself with no parent row; CreateView picks this overload when
    ''' its parentRow is Nothing. Every constructor passes the same view name
    ''' "P5AKTE_BV_VERWEIIDBER" to the base, so views built along any path carry that name.
    ''' </summary>
    Public Sub New(ByVal mt As BV_VERWEIIDBERTable)
      MyBase.New("P5AKTE_BV_VERWEIIDBER", mt)
    End Sub

    ''' <summary>
    ''' Parent-bound overload for a P5AKTE row view and the relation leading from it. The four
    ''' parent-bound overloads match the four TypeOf branches in BV_VERWEIIDBERTable.CreateView one
    ''' for one, so supporting another parent row type means adding both an overload here and a
    ''' branch there.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BV_VERWEIIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, but the parent is the raw P5AKTE table row instead of its row
    ''' view.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BV_VERWEIIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent is a row view of this same view type, which nests one BV_VERWEIIDBER view under a row
    ''' of another.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_VERWEIIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BV_VERWEIIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw-row counterpart of the overload above: the parent is a BV_VERWEIIDBERRow taken directly
    ''' from the table.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_VERWEIIDBERTable.BV_VERWEIIDBERRow, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BV_VERWEIIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fills the view's column list. The three child tables are fetched from _tables first, by the
    ''' same names the child table constructors pass to their base, because every view column below
    ''' is built over a column object that belongs to one of those tables. A lookup that yields no
    ''' table of the expected type makes this method fail before any column is added.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim _VERWEIIDBER As VERWEIIDBERTable = Me._tables.Value("VERWEIIDBER")
      Dim _VERWEIBEMIDBER As VERWEIBEMIDBERTable = Me._tables.Value("VERWEIBEMIDBER")
      Dim _VERWEIIPCIDBER As VERWEIIPCIDBERTable = Me._tables.Value("VERWEIIPCIDBER")

      ' Each view column pairs a prefixed name (child table name, underscore, child column name)
      ' with the source column of the child table; for example "VERWEIIDBER_IDFIC" wraps
      ' VERWEIIDBERTable.IDFICColumn. The field is set first and then added to MyBase.Columns, so
      ' the Add order fixes the view's column order: the ten VERWEIIDBER columns, then ten from
      ' VERWEIBEMIDBER, then ten from VERWEIIPCIDBER. PKEY, REFPKEY and IDX of the child tables
      ' are not mapped into the view.
      _VERWEIIDBER_IDColumn = New ModelColumn(Of String, String)(
        "VERWEIIDBER_ID", _VERWEIIDBER.IDColumn)
      MyBase.Columns.Add(_VERWEIIDBER_IDColumn)
      _VERWEIIDBER_IDFICColumn = New ModelColumn(Of String, String)(
        "VERWEIIDBER_IDFIC", _VERWEIIDBER.IDFICColumn)
      MyBase.Columns.Add(_VERWEIIDBER_IDFICColumn)
      _VERWEIIDBER_IDQMODEColumn = New ModelColumn(Of String, String)(
        "VERWEIIDBER_IDQMODE", _VERWEIIDBER.IDQMODEColumn)
      MyBase.Columns.Add(_VERWEIIDBER_IDQMODEColumn)
      _VERWEIIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
        "VERWEIIDBER_IDINFOCONDPARAM", _VERWEIIDBER.IDINFOCONDPARAMColumn)
      MyBase.Columns.Add(_VERWEIIDBER_IDINFOCONDPARAMColumn)
      _VERWEIIDBER_IDDBColumn = New ModelColumn(Of String, String)(
        "VERWEIIDBER_IDDB", _VERWEIIDBER.IDDBColumn)
      MyBase.Columns.Add(_VERWEIIDBER_IDDBColumn)
      ' The VALUE group of the first child begins here. VALUE and VALUEDB are also the two columns
      ' that the table row's VERWEI setter writes and that VERWEI and VERWEI_DESC read. The row
      ' view shows them under the display names "VERWEIIDBER_DESC" and "VERWEIIDBER".
      _VERWEIIDBER_VALUEColumn = New ModelColumn(Of String, String)(
        "VERWEIIDBER_VALUE", _VERWEIIDBER.VALUEColumn)
      MyBase.Columns.Add(_VERWEIIDBER_VALUEColumn)
      _VERWEIIDBER_VALUEFICColumn = New ModelColumn(Of String, String)(
        "VERWEIIDBER_VALUEFIC", _VERWEIIDBER.VALUEFICColumn)
      MyBase.Columns.Add(_VERWEIIDBER_VALUEFICColumn)
      _VERWEIIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)(
        "VERWEIIDBER_VALUEQMODE", _VERWEIIDBER.VALUEQMODEColumn)
      MyBase.Columns.Add(_VERWEIIDBER_VALUEQMODEColumn)
      _VERWEIIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
        "VERWEIIDBER_VALUEINFOCONDPARAM", _VERWEIIDBER.VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(_VERWEIIDBER_VALUEINFOCONDPARAMColumn)
      ' Last of the ten VERWEIIDBER mappings; the mappings that follow repeat the same ten
      ' suffixes in the same order for the next child table.
      _VERWEIIDBER_VALUEDBColumn = New ModelColumn(Of String, String)(
        "VERWEIIDBER_VALUEDB", _VERWEIIDBER.VALUEDBColumn)
      MyBase.Columns.Add(_VERWEIIDBER_VALUEDBColumn)
      ' Second block, built over the VERWEIBEMIDBER child table with exactly the same pattern; a
      ' column added to the child tables needs a matching step in all three blocks to appear in
      ' the view.
      _VERWEIBEMIDBER_IDColumn = New ModelColumn(Of String, String)(
        "VERWEIBEMIDBER_ID", _VERWEIBEMIDBER.IDColumn)
      MyBase.Columns.Add(_VERWEIBEMIDBER_IDColumn)
      _VERWEIBEMIDBER_IDFICColumn = New ModelColumn(Of String, String)(
        "VERWEIBEMIDBER_IDFIC", _VERWEIBEMIDBER.IDFICColumn)
      MyBase.Columns.Add(_VERWEIBEMIDBER_IDFICColumn)
      _VERWEIBEMIDBER_IDQMODEColumn = New ModelColumn(Of String, String)(
        "VERWEIBEMIDBER_IDQMODE", _VERWEIBEMIDBER.IDQMODEColumn)
      MyBase.Columns.Add(_VERWEIBEMIDBER_IDQMODEColumn)
      _VERWEIBEMIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
        "VERWEIBEMIDBER_IDINFOCONDPARAM", _VERWEIBEMIDBER.IDINFOCONDPARAMColumn)
      MyBase.Columns.Add(_VERWEIBEMIDBER_IDINFOCONDPARAMColumn)
      _VERWEIBEMIDBER_IDDBColumn = New ModelColumn(Of String, String)(
        "VERWEIBEMIDBER_IDDB", _VERWEIBEMIDBER.IDDBColumn)
      MyBase.Columns.Add(_VERWEIBEMIDBER_IDDBColumn)
      _VERWEIBEMIDBER_VALUEColumn = New ModelColumn(Of String, String)(
        "VERWEIBEMIDBER_VALUE", _VERWEIBEMIDBER.VALUEColumn)
      MyBase.Columns.Add(_VERWEIBEMIDBER_VALUEColumn)
      _VERWEIBEMIDBER_VALUEFICColumn = New ModelColumn(Of String, String)(
        "VERWEIBEMIDBER_VALUEFIC", _VERWEIBEMIDBER.VALUEFICColumn)
      MyBase.Columns.Add(_VERWEIBEMIDBER_VALUEFICColumn)
      _VERWEIBEMIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)(
        "VERWEIBEMIDBER_VALUEQMODE", _VERWEIBEMIDBER.VALUEQMODEColumn)
      MyBase.Columns.Add(_VERWEIBEMIDBER_VALUEQMODEColumn)
      _VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
        "VERWEIBEMIDBER_VALUEINFOCONDPARAM", _VERWEIBEMIDBER.VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(_VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn)
      _VERWEIBEMIDBER_VALUEDBColumn = New ModelColumn(Of String, String)(
        "VERWEIBEMIDBER_VALUEDB", _VERWEIBEMIDBER.VALUEDBColumn)
      MyBase.Columns.Add(_VERWEIBEMIDBER_VALUEDBColumn)
      ' Third block, built over the VERWEIIPCIDBER child table, again with the same ten suffixes
      ' in the same order.
      _VERWEIIPCIDBER_IDColumn = New ModelColumn(Of String, String)(
        "VERWEIIPCIDBER_ID", _VERWEIIPCIDBER.IDColumn)
      MyBase.Columns.Add(_VERWEIIPCIDBER_IDColumn)
      _VERWEIIPCIDBER_IDFICColumn = New ModelColumn(Of String, String)(
        "VERWEIIPCIDBER_IDFIC", _VERWEIIPCIDBER.IDFICColumn)
      MyBase.Columns.Add(_VERWEIIPCIDBER_IDFICColumn)
      _VERWEIIPCIDBER_IDQMODEColumn = New ModelColumn(Of String, String)(
        "VERWEIIPCIDBER_IDQMODE", _VERWEIIPCIDBER.IDQMODEColumn)
      MyBase.Columns.Add(_VERWEIIPCIDBER_IDQMODEColumn)
      _VERWEIIPCIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
        "VERWEIIPCIDBER_IDINFOCONDPARAM", _VERWEIIPCIDBER.IDINFOCONDPARAMColumn)
      MyBase.Columns.Add(_VERWEIIPCIDBER_IDINFOCONDPARAMColumn)
      _VERWEIIPCIDBER_IDDBColumn = New ModelColumn(Of String, String)(
        "VERWEIIPCIDBER_IDDB", _VERWEIIPCIDBER.IDDBColumn)
      MyBase.Columns.Add(_VERWEIIPCIDBER_IDDBColumn)
      _VERWEIIPCIDBER_VALUEColumn = New ModelColumn(Of String, String)(
        "VERWEIIPCIDBER_VALUE", _VERWEIIPCIDBER.VALUEColumn)
      MyBase.Columns.Add(_VERWEIIPCIDBER_VALUEColumn)
      _VERWEIIPCIDBER_VALUEFICColumn = New ModelColumn(Of String, String)(
        "VERWEIIPCIDBER_VALUEFIC", _VERWEIIPCIDBER.VALUEFICColumn)
      MyBase.Columns.Add(_VERWEIIPCIDBER_VALUEFICColumn)
      _VERWEIIPCIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)(
        "VERWEIIPCIDBER_VALUEQMODE", _VERWEIIPCIDBER.VALUEQMODEColumn)
      MyBase.Columns.Add(_VERWEIIPCIDBER_VALUEQMODEColumn)
      _VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
        "VERWEIIPCIDBER_VALUEINFOCONDPARAM", _VERWEIIPCIDBER.VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(_VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn)
      ' Final mapping; this method adds thirty columns in total, each field being assigned once
      ' and added once.
      _VERWEIIPCIDBER_VALUEDBColumn = New ModelColumn(Of String, String)(
        "VERWEIIPCIDBER_VALUEDB", _VERWEIIPCIDBER.VALUEDBColumn)
      MyBase.Columns.Add(_VERWEIIPCIDBER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Public read-only accessors over the thirty fields. BV_VERWEIIDBERRowView reaches every
    ''' column through these, so each returns Nothing until CreateColumns has filled its field, and
    ''' renaming one also means changing the row view property that reads it.
    ''' </summary>
    Public ReadOnly Property VERWEIIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIDBER_IDDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Returned column backs the row view property VERWEIIDBER_VALUE, which carries the display
    ''' name "VERWEIIDBER_DESC".
    ''' </summary>
    Public ReadOnly Property VERWEIIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' Returned column backs the row view property VERWEIIDBER_VALUEDB, which carries the bare
    ''' display name "VERWEIIDBER".
    ''' </summary>
    Public ReadOnly Property VERWEIIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the second block, over the VERWEIBEMIDBER child table; they follow the same
    ''' order as the first block.
    ''' </summary>
    Public ReadOnly Property VERWEIBEMIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIBEMIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIBEMIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIBEMIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIBEMIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIBEMIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIBEMIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIBEMIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIBEMIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIBEMIDBER_IDDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Backs VERWEIBEMIDBER_VALUE in the row view, displayed as "VERWEIBEMIDBER_DESC".
    ''' </summary>
    Public ReadOnly Property VERWEIBEMIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIBEMIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIBEMIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIBEMIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIBEMIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIBEMIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIBEMIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIBEMIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the third block, over the VERWEIIPCIDBER child table, in the same order again.
    ''' </summary>
    Public ReadOnly Property VERWEIIPCIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIPCIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIPCIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIPCIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIPCIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIPCIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIPCIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIPCIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIPCIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIPCIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIPCIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIPCIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIPCIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIPCIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIPCIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIPCIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' Last accessor; backs VERWEIIPCIDBER_VALUEDB, which the row view displays as
    ''' "VERWEIIPCIDBER".
    ''' </summary>
    Public ReadOnly Property VERWEIIPCIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _VERWEIIPCIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a BV_VERWEIIDBERRowView and passes Me along. The row view's
    ''' properties DirectCast _container to BV_VERWEIIDBERView, so they depend on this view being
    ''' the object passed in here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BV_VERWEIIDBERRowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Names the same class that NewRow creates, so any code that reads RowType sees the actual row
    ''' view class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BV_VERWEIIDBERRowView)
      End Get
    End Property
    ''' <summary>
    ''' Table of the owning records. It holds three columns of its own (IDX, PKEY, REFPKEY) and,
    ''' when built with a P5AKTE parent table, three child tables tied to it through its PKEY. Its
    ''' nested row class provides the accessors that reach and fill those children.
    ''' </summary>
    Public Class BV_VERWEIIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' Public ReadOnly fields, assigned only in the constructors; the row properties reach them
      ''' by casting _container to this table type. IDX is created with default 0 and PKEY is
      ''' flagged as the primary key, while REFPKEY is a plain string column that nothing in this
      ''' class fills.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor, used only by Clone in the shown code. It builds and adds the
      ''' three columns and then calls InitClass, but it does not call CreateChildTables or
      ''' CreateRelation, so a table built this way gets no child tables or relations from this
      ''' class.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_VERWEIIDBER")
        ' The column fields are set before AddColumns because AddColumns reads them; calling it
        ' earlier would hand Nothing to Columns.Add.
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        AddColumns()
        ' InitClass runs last in both constructors, after every column (and in the other
        ' constructor the child tables and relations) exists.
        InitClass()
      End Sub

      ''' <summary>
      ''' Full constructor: registers with the P5AKTE parent table through the base, then builds the
      ''' columns, then the child tables, then the relations, and finally calls InitClass, in that
      ''' order.
      ''' </summary>
      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("BV_VERWEIIDBER", parentTable)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        AddColumns()
        ' The child tables must exist before the relations below, because each relation resolves
        ' the child's REFPKEY column through Column(tableName, columnName).
        CreateChildTables()
        ' One relation per child, from this table's PKEY to the child's REFPKEY. The table names
        ' given to Column must equal the names each child constructor passes to its base. These
        ' links match the lookups the row accessors make by hand through the REFPKEY index.
        CreateRelation("BV_VERWEIIDBER_VERWEIIDBER", Columns.Column("PKEY"), Column("VERWEIIDBER", "REFPKEY"), True)
        CreateRelation("BV_VERWEIIDBER_VERWEIBEMIDBER", Columns.Column("PKEY"), Column("VERWEIBEMIDBER", "REFPKEY"), True)
        CreateRelation("BV_VERWEIIDBER_VERWEIIPCIDBER", Columns.Column("PKEY"), Column("VERWEIIPCIDBER", "REFPKEY"), True)
        InitClass()
      End Sub


      ''' <summary>
      ''' Builds a new table through the parameterless constructor, so the columns are recreated but
      ''' there is no parent table and no child tables or relations; only Expressions and
      ''' ExtendedProperties are copied across, and this method copies no rows.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New BV_VERWEIIDBERTable()
        Me.Expressions.CopyTo(result.Expressions)
        Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' Sets the column positions: IDX, PKEY, REFPKEY. Each field is added exactly once, and only
      ''' after the constructors have assigned it.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(IDXColumn)
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
      End Sub

      ''' <summary>
      ''' Creates the three child tables with this table as their parent. The instances are not kept
      ''' in fields; later code finds them only by name, through Column(...) in the constructor and
      ''' GetSafeChildTableProperties in the row. The method is Overridable, but the relations
      ''' created right after it still expect all three names.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim rt_VERWEIIDBER As New VERWEIIDBERTable(Me)
        Dim rt_VERWEIBEMIDBER As New VERWEIBEMIDBERTable(Me)
        Dim rt_VERWEIIPCIDBER As New VERWEIIPCIDBERTable(Me)

      End Sub


#Region " CreateView "

      ''' <summary>
      ''' Chooses the view constructor from the runtime type of parentRow. Nothing gives an
      ''' unparented view over this table, and parentRelation is then ignored. The TypeOf tests run
      ''' in the order written and the first match wins; for example, a P5AKTERowView parent yields
      ''' a view built from that row and parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                  ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BV_VERWEIIDBERView(Me)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          Return New BV_VERWEIIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          Return New BV_VERWEIIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is BV_VERWEIIDBERRowView Then
          Return New BV_VERWEIIDBERView(CType(parentRow, BV_VERWEIIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_VERWEIIDBERTable.BV_VERWEIIDBERRow Then
          Return New BV_VERWEIIDBERView(CType(parentRow, BV_VERWEIIDBERTable.BV_VERWEIIDBERRow), parentRelation)
        Else
          ' Any other parent row type is left to the base class's CreateView.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

#End Region

#Region " Constructors "

      ''' <summary>
      ''' Seeds the primary key column with the row's RowIdentifier, so every row from NewRow
      ''' already has a PKEY before it is added to a table.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates the typed row and runs it through InitRow; callers get a ModelRowBase that is a
      ''' BV_VERWEIIDBERRow with PKEY already set.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_VERWEIIDBERRow(Me))
      End Function

#End Region

      ''' <summary>
      ''' Must name the class NewRow creates, so code that reads RowType sees the actual row class.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BV_VERWEIIDBERRow)
        End Get
      End Property
      ''' <summary>
      ''' This table reports AKTE, while each of the three child tables reports STAMMDATEN.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.AKTE
        End Get
      End Property

#Region "BV_VERWEIIDBERRow "

      ''' <summary>
      ''' Typed row of the owner table. Every property casts _container to BV_VERWEIIDBERTable to
      ''' reach its column fields, so the row works only while held by that table type; any other
      ''' container makes the CType throw InvalidCastException.
      ''' </summary>
      Public Class BV_VERWEIIDBERRow
        Inherits ObroFen.Data.ModelRow

#Region "Construction and Initialization "

        Public Sub New(ByVal table As BV_VERWEIIDBERTable)
          MyBase.New(table)
        End Sub


#End Region

        ''' <summary>
        ''' Reads and writes the IDX column, which starts at its column default of 0.
        ''' </summary>
        Public Property [IDX] As Integer
          Get
            Return Me.Get(CType(_container, BV_VERWEIIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(_container, BV_VERWEIIDBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The child accessors below look children up by this value, so a child row belongs to this
        ''' row only while its REFPKEY equals the current PKEY. After a change here, the next
        ''' accessor call no longer finds earlier children and creates new ones.
        ''' </summary>
        Public Property [PKEY] As String
          Get
            Return Me.Get(CType(_container, BV_VERWEIIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, BV_VERWEIIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property [REFPKEY] As String
          Get
            Return Me.Get(CType(_container, BV_VERWEIIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, BV_VERWEIIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Get-or-create accessor for this row's VERWEIIDBER child. It looks up the child table by
        ''' name, asks that table's index container for the index on REFPKEYColumn, and takes the
        ''' rows stored under this row's PKEY. If at least one exists, the first is returned and any
        ''' further matches are ignored. If none exists, a new child row is made, given a fresh GUID
        ''' key and this row's PKEY as REFPKEY, and added to the child table, so simply reading this
        ''' property, VERWEI or VERWEI_DESC can add a row.
        ''' </summary>
        Public ReadOnly Property VERWEIIDBER_Row As VERWEIIDBERTable.VERWEIIDBERRow
          Get
            Dim result As VERWEIIDBERTable.VERWEIIDBERRow
            Dim rt As VERWEIIDBERTable = GetSafeChildTableProperties("VERWEIIDBER")
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = rt.IndexContainer.GetIndex(rt.REFPKEYColumn).Rows(Me.[PKEY])
            If rows.Count <> 0 Then
              ' When several children share this REFPKEY, rows(0) alone decides which child VERWEI
              ' reads and writes; the others are left as they are.
              result = rows(0)
            Else
              ' NewRow runs the child table's InitRow, which sets PKEY to RowIdentifier; the next
              ' line replaces that value.
              result = rt.NewRow()
              ' The "N" format writes the GUID as 32 hexadecimal digits with no hyphens or braces,
              ' which gives each child created here its own key string.
              result.[PKEY] = Guid.NewGuid.ToString("N")
              ' REFPKEY is set before AddRow, so the new row enters the child table already linked
              ' to this row.
              result.[REFPKEY] = Me.[PKEY]
              rt.AddRow(result)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Getter returns the child's VALUEDB. The setter compares the new value with VALUEDB using
        ''' Compare.String and, only when they differ, writes it to both VALUEDB and VALUE. Example:
        ''' with VALUEDB "A" and VALUE "Alpha", setting "A" changes nothing and VERWEI_DESC stays
        ''' "Alpha", while setting "B" makes both columns "B". In both cases the child row is
        ''' created first if it does not exist yet.
        ''' </summary>
        Public Property [VERWEI] As String
          Get
            Return VERWEIIDBER_Row.[VALUEDB]
          End Get
          Set(value As String)
            Dim row As VERWEIIDBERTable.VERWEIIDBERRow = VERWEIIDBER_Row
            If Not ObroFen.Common.CommonFunctions.Compare.[String](row.[VALUEDB], value) Then
              row.[VALUEDB] = value
              row.[VALUE] = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Returns the child's VALUE. The VERWEI setter overwrites it with the raw value on every
        ''' real change, so any other description text has to be written to the child's VALUE after
        ''' VERWEI is set.
        ''' </summary>
        Public ReadOnly Property [VERWEI_DESC] As String
          Get
            Return VERWEIIDBER_Row.[VALUE]
          End Get
        End Property


        ''' <summary>
        ''' Same get-or-create logic as VERWEIIDBER_Row, applied to the VERWEIBEMIDBER child table
        ''' and the same index lookup on REFPKEY. A change to the lookup or creation steps in one of
        ''' the three accessors has to be repeated in the other two.
        ''' </summary>
        Public ReadOnly Property VERWEIBEMIDBER_Row As VERWEIBEMIDBERTable.VERWEIBEMIDBERRow
          Get
            Dim result As VERWEIBEMIDBERTable.VERWEIBEMIDBERRow
            Dim rt As VERWEIBEMIDBERTable = GetSafeChildTableProperties("VERWEIBEMIDBER")
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = rt.IndexContainer.GetIndex(rt.REFPKEYColumn).Rows(Me.[PKEY])
            ' As above, the first matching child is used and any further matches are ignored.
            If rows.Count <> 0 Then
              result = rows(0)
            Else
              result = rt.NewRow()
              ' The fresh GUID replaces the RowIdentifier key set by NewRow, and REFPKEY ties the
              ' new row to this row before AddRow.
              result.[PKEY] = Guid.NewGuid.ToString("N")
              result.[REFPKEY] = Me.[PKEY]
              rt.AddRow(result)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Same rule as VERWEI, on the VERWEIBEMIDBER child. Setting a value that Compare.String
        ''' treats as equal to the current VALUEDB leaves both VALUEDB and VALUE untouched; any
        ''' other value is written to both.
        ''' </summary>
        Public Property [VERWEIBEM] As String
          Get
            Return VERWEIBEMIDBER_Row.[VALUEDB]
          End Get
          Set(value As String)
            Dim row As VERWEIBEMIDBERTable.VERWEIBEMIDBERRow = VERWEIBEMIDBER_Row
            If Not ObroFen.Common.CommonFunctions.Compare.[String](row.[VALUEDB], value) Then
              row.[VALUEDB] = value
              row.[VALUE] = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Reads the VERWEIBEMIDBER child's VALUE, which VERWEIBEM overwrites whenever it changes
        ''' VALUEDB.
        ''' </summary>
        Public ReadOnly Property [VERWEIBEM_DESC] As String
          Get
            Return VERWEIBEMIDBER_Row.[VALUE]
          End Get
        End Property


        ''' <summary>
        ''' Get-or-create accessor for the VERWEIIPCIDBER child, with the same lookup and creation
        ''' steps as the two accessors above.
        ''' </summary>
        Public ReadOnly Property VERWEIIPCIDBER_Row As VERWEIIPCIDBERTable.VERWEIIPCIDBERRow
          Get
            Dim result As VERWEIIPCIDBERTable.VERWEIIPCIDBERRow
            Dim rt As VERWEIIPCIDBERTable = GetSafeChildTableProperties("VERWEIIPCIDBER")
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = rt.IndexContainer.GetIndex(rt.REFPKEYColumn).Rows(Me.[PKEY])
            If rows.Count <> 0 Then
              result = rows(0)
            Else
              result = rt.NewRow()
              ' The fresh GUID replaces the key from InitRow, and the link column is filled before
              ' the row is added.
              result.[PKEY] = Guid.NewGuid.ToString("N")
              result.[REFPKEY] = Me.[PKEY]
              rt.AddRow(result)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Same compare-then-write-both rule, on the VERWEIIPCIDBER child's VALUEDB and VALUE.
        ''' </summary>
        Public Property [VERWEIIPC] As String
          Get
            Return VERWEIIPCIDBER_Row.[VALUEDB]
          End Get
          Set(value As String)
            Dim row As VERWEIIPCIDBERTable.VERWEIIPCIDBERRow = VERWEIIPCIDBER_Row
            If Not ObroFen.Common.CommonFunctions.Compare.[String](row.[VALUEDB], value) Then
              row.[VALUEDB] = value
              row.[VALUE] = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Reads the VERWEIIPCIDBER child's VALUE, which the VERWEIIPC setter keeps equal to
        ''' VALUEDB after each change.
        ''' </summary>
        Public ReadOnly Property [VERWEIIPC_DESC] As String
          Get
            Return VERWEIIPCIDBER_Row.[VALUE]
          End Get
        End Property


      End Class

#End Region

    End Class
    ''' <summary>
    ''' Child table whose rows belong to a BV_VERWEIIDBER row through REFPKEY, which holds the
    ''' owner's PKEY. It has thirteen columns: PKEY, REFPKEY, IDX, five ID-prefixed string columns
    ''' and five VALUE-prefixed ones. The owner's view maps only the last ten, and the owner row
    ''' reads and writes VALUEDB and VALUE.
    ''' </summary>
    Public Class VERWEIIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' Public ReadOnly fields, assigned in each constructor; the row properties reach them
      ''' through a cast of _container to this table type.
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
      ''' Parameterless constructor used by Clone. It repeats the full column setup of the parented
      ''' constructor below, so a new column must be added in both constructors and in AddColumns.
      ''' </summary>
      Protected Sub New()
        MyBase.New("VERWEIIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        ' IDX is created with default value 0; the owner accessor never sets it on the rows it
        ' creates.
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
      ''' Parented constructor, called from BV_VERWEIIDBERTable.CreateChildTables. The name
      ''' "VERWEIIDBER" passed to the base has to match the owner's Column(...) call, the row's
      ''' GetSafeChildTableProperties call and the view's _tables lookup.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_VERWEIIDBERTable)
        MyBase.New("VERWEIIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
      ''' Builds a fresh table through the parameterless constructor and copies only Expressions and
      ''' ExtendedProperties; no parent and no rows are carried over by this method.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New VERWEIIDBERTable()
        Me.Expressions.CopyTo(result.Expressions)
        Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' Adds the thirteen columns in a fixed order: keys and IDX first, then the ID group, then
      ''' the VALUE group.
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
      ''' Seeds the primary key with RowIdentifier; rows created by the owner's accessor replace it
      ''' with a GUID string right after.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Creates the typed row and applies InitRow before returning it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New VERWEIIDBERRow(Me))
      End Function

      ''' <summary>
      ''' Must name the same class that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(VERWEIIDBERRow)
        End Get
      End Property
      ''' <summary>
      ''' STAMMDATEN here, unlike the owner table, which reports AKTE.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.STAMMDATEN
        End Get
      End Property

      ''' <summary>
      ''' Typed row; each property casts _container to VERWEIIDBERTable, so the row works only while
      ''' held by that table type.
      ''' </summary>
      Public Class VERWEIIDBERRow
        Inherits ObroFen.Data.ModelRow


        Public Sub New(ByVal table As VERWEIIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property [PKEY] As String
          Get
            Return Me.Get(CType(_container, VERWEIIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the owner's PKEY. The owner's accessor finds this row through the index on this
        ''' column, so changing it detaches the row from its current owner.
        ''' </summary>
        Public Property [REFPKEY] As String
          Get
            Return Me.Get(CType(_container, VERWEIIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property [IDX] As Integer
          Get
            Return Me.Get(CType(_container, VERWEIIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(_container, VERWEIIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property [ID] As String
          Get
            Return Me.Get(CType(_container, VERWEIIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property [IDFIC] As String
          Get
            Return Me.Get(CType(_container, VERWEIIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property [IDQMODE] As String
          Get
            Return Me.Get(CType(_container, VERWEIIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property [IDINFOCONDPARAM] As String
          Get
            Return Me.Get(CType(_container, VERWEIIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property [IDDB] As String
          Get
            Return Me.Get(CType(_container, VERWEIIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The owner's VERWEI setter overwrites this column with the raw value, and VERWEI_DESC
        ''' reads it back.
        ''' </summary>
        Public Property [VALUE] As String
          Get
            Return Me.Get(CType(_container, VERWEIIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property [VALUEFIC] As String
          Get
            Return Me.Get(CType(_container, VERWEIIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property [VALUEQMODE] As String
          Get
            Return Me.Get(CType(_container, VERWEIIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property [VALUEINFOCONDPARAM] As String
          Get
            Return Me.Get(CType(_container, VERWEIIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The owner's VERWEI reads this column and compares against it before any write.
        ''' </summary>
        Public Property [VALUEDB] As String
          Get
            Return Me.Get(CType(_container, VERWEIIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class
    ''' <summary>
    ''' Second child table with the same thirteen-column shape as VERWEIIDBERTable; its rows are
    ''' linked to the owner through REFPKEY, and the owner row reads it through VERWEIBEMIDBER_Row.
    ''' </summary>
    Public Class VERWEIBEMIDBERTable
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

      ''' <summary>
      ''' Parameterless constructor used by Clone; its column list is repeated in the parented
      ''' constructor and has to stay in step with it.
      ''' </summary>
      Protected Sub New()
        MyBase.New("VERWEIBEMIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
      ''' Built by the owner's CreateChildTables; "VERWEIBEMIDBER" is the name used by the owner
      ''' relation, row accessor and view lookup.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_VERWEIIDBERTable)
        MyBase.New("VERWEIBEMIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
      ''' Copies only Expressions and ExtendedProperties into a table from the parameterless
      ''' constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New VERWEIBEMIDBERTable()
        Me.Expressions.CopyTo(result.Expressions)
        Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' Same column order as the other child tables: keys and IDX, then the ID group, then the
      ''' VALUE group.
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
      ''' Sets the PKEY to RowIdentifier; the owner accessor then replaces it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New VERWEIBEMIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(VERWEIBEMIDBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports STAMMDATEN, like the other two child tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.STAMMDATEN
        End Get
      End Property

      ''' <summary>
      ''' Typed row; the properties depend on the container being a VERWEIBEMIDBERTable.
      ''' </summary>
      Public Class VERWEIBEMIDBERRow
        Inherits ObroFen.Data.ModelRow


        Public Sub New(ByVal table As VERWEIBEMIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property [PKEY] As String
          Get
            Return Me.Get(CType(_container, VERWEIBEMIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIBEMIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the owner's PKEY; the owner accessor finds this row only while the two values are
        ''' equal.
        ''' </summary>
        Public Property [REFPKEY] As String
          Get
            Return Me.Get(CType(_container, VERWEIBEMIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIBEMIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property [IDX] As Integer
          Get
            Return Me.Get(CType(_container, VERWEIBEMIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(_container, VERWEIBEMIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property [ID] As String
          Get
            Return Me.Get(CType(_container, VERWEIBEMIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIBEMIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property [IDFIC] As String
          Get
            Return Me.Get(CType(_container, VERWEIBEMIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIBEMIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property [IDQMODE] As String
          Get
            Return Me.Get(CType(_container, VERWEIBEMIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIBEMIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property [IDINFOCONDPARAM] As String
          Get
            Return Me.Get(CType(_container, VERWEIBEMIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIBEMIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property [IDDB] As String
          Get
            Return Me.Get(CType(_container, VERWEIBEMIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIBEMIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Written together with VALUEDB by the owner's VERWEIBEM setter and read by
        ''' VERWEIBEM_DESC.
        ''' </summary>
        Public Property [VALUE] As String
          Get
            Return Me.Get(CType(_container, VERWEIBEMIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIBEMIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property [VALUEFIC] As String
          Get
            Return Me.Get(CType(_container, VERWEIBEMIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIBEMIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property [VALUEQMODE] As String
          Get
            Return Me.Get(CType(_container, VERWEIBEMIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIBEMIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property [VALUEINFOCONDPARAM] As String
          Get
            Return Me.Get(CType(_container, VERWEIBEMIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIBEMIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The column that VERWEIBEM returns and that its setter compares against.
        ''' </summary>
        Public Property [VALUEDB] As String
          Get
            Return Me.Get(CType(_container, VERWEIBEMIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIBEMIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class
    ''' <summary>
    ''' Third child table, the same shape again; the owner row reaches it through VERWEIIPCIDBER_Row
    ''' and the view maps ten of its columns.
    ''' </summary>
    Public Class VERWEIIPCIDBERTable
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

      ''' <summary>
      ''' Parameterless constructor used by Clone; its column list is duplicated in the constructor
      ''' below.
      ''' </summary>
      Protected Sub New()
        MyBase.New("VERWEIIPCIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
      ''' Built by the owner's CreateChildTables under the name "VERWEIIPCIDBER", which the other
      ''' lookups rely on.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_VERWEIIDBERTable)
        MyBase.New("VERWEIIPCIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
      ''' Copies only Expressions and ExtendedProperties; no parent, relations or rows are set up by
      ''' this method.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New VERWEIIPCIDBERTable()
        Me.Expressions.CopyTo(result.Expressions)
        Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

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
      ''' RowIdentifier becomes PKEY here, and rows made by the owner accessor then replace it with
      ''' a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New VERWEIIPCIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(VERWEIIPCIDBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports STAMMDATEN, like the other two child tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.STAMMDATEN
        End Get
      End Property

      ''' <summary>
      ''' Typed row; each property casts _container to VERWEIIPCIDBERTable.
      ''' </summary>
      Public Class VERWEIIPCIDBERRow
        Inherits ObroFen.Data.ModelRow


        Public Sub New(ByVal table As VERWEIIPCIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property [PKEY] As String
          Get
            Return Me.Get(CType(_container, VERWEIIPCIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIPCIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the owner's PKEY; the owner accessor looks rows up by this column.
        ''' </summary>
        Public Property [REFPKEY] As String
          Get
            Return Me.Get(CType(_container, VERWEIIPCIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIPCIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property [IDX] As Integer
          Get
            Return Me.Get(CType(_container, VERWEIIPCIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(_container, VERWEIIPCIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property [ID] As String
          Get
            Return Me.Get(CType(_container, VERWEIIPCIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIPCIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property [IDFIC] As String
          Get
            Return Me.Get(CType(_container, VERWEIIPCIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIPCIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property [IDQMODE] As String
          Get
            Return Me.Get(CType(_container, VERWEIIPCIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIPCIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property [IDINFOCONDPARAM] As String
          Get
            Return Me.Get(CType(_container, VERWEIIPCIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIPCIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property [IDDB] As String
          Get
            Return Me.Get(CType(_container, VERWEIIPCIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIPCIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Overwritten together with VALUEDB by the owner's VERWEIIPC setter.
        ''' </summary>
        Public Property [VALUE] As String
          Get
            Return Me.Get(CType(_container, VERWEIIPCIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIPCIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property [VALUEFIC] As String
          Get
            Return Me.Get(CType(_container, VERWEIIPCIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIPCIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property [VALUEQMODE] As String
          Get
            Return Me.Get(CType(_container, VERWEIIPCIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIPCIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property [VALUEINFOCONDPARAM] As String
          Get
            Return Me.Get(CType(_container, VERWEIIPCIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIPCIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read by the owner's VERWEIIPC and compared there before any write.
        ''' </summary>
        Public Property [VALUEDB] As String
          Get
            Return Me.Get(CType(_container, VERWEIIPCIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VERWEIIPCIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class
    Partial Public Class BV_VERWEIIDBERRowView
        Inherits ObroFen.Data.ModelRowView

    ''' <summary>
    ''' Row view properties: each one DirectCasts _container to BV_VERWEIIDBERView and reads or
    ''' writes one of its thirty column fields, so they need CreateColumns to have run and throw
    ''' InvalidCastException under any other container type. Most properties use their own name as
    ''' DisplayName, but each VALUE property is shown as the table name plus "_DESC", and each
    ''' VALUEDB property as the bare table name.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERWEIIDBER_ID")> Public Property VERWEIIDBER_ID As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIIDBER_IDFIC")> Public Property VERWEIIDBER_IDFIC As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDFICColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIIDBER_IDQMODE")> Public Property VERWEIIDBER_IDQMODE As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIIDBER_IDINFOCONDPARAM")> Public Property VERWEIIDBER_IDINFOCONDPARAM As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDINFOCONDPARAMColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIIDBER_IDDB")> Public Property VERWEIIDBER_IDDB As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDDBColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDDBColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' The VALUE column shows under the display name "VERWEIIDBER_DESC", matching the role
    ''' VERWEI_DESC gives it in the table row.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERWEIIDBER_DESC")> Public Property VERWEIIDBER_VALUE As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIIDBER_VALUEFIC")> Public Property VERWEIIDBER_VALUEFIC As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIIDBER_VALUEQMODE")> Public Property VERWEIIDBER_VALUEQMODE As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIIDBER_VALUEINFOCONDPARAM")> Public Property VERWEIIDBER_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' The VALUEDB column shows under the bare table name, matching the value that VERWEI reads in
    ''' the table row.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERWEIIDBER")> Public Property VERWEIIDBER_VALUEDB As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEDBColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Properties over the VERWEIBEMIDBER block of view columns, in the same order and with the
    ''' same display-name rules as the first block.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERWEIBEMIDBER_ID")> Public Property VERWEIBEMIDBER_ID As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIBEMIDBER_IDFIC")> Public Property VERWEIBEMIDBER_IDFIC As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDFICColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIBEMIDBER_IDQMODE")> Public Property VERWEIBEMIDBER_IDQMODE As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIBEMIDBER_IDINFOCONDPARAM")> Public Property VERWEIBEMIDBER_IDINFOCONDPARAM As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDINFOCONDPARAMColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIBEMIDBER_IDDB")> Public Property VERWEIBEMIDBER_IDDB As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDDBColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDDBColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Shown as "VERWEIBEMIDBER_DESC".
    ''' </summary>
    <System.ComponentModel.DisplayName("VERWEIBEMIDBER_DESC")> Public Property VERWEIBEMIDBER_VALUE As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIBEMIDBER_VALUEFIC")> Public Property VERWEIBEMIDBER_VALUEFIC As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIBEMIDBER_VALUEQMODE")> Public Property VERWEIBEMIDBER_VALUEQMODE As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIBEMIDBER_VALUEINFOCONDPARAM")> Public Property VERWEIBEMIDBER_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Shown under the bare name "VERWEIBEMIDBER".
    ''' </summary>
    <System.ComponentModel.DisplayName("VERWEIBEMIDBER")> Public Property VERWEIBEMIDBER_VALUEDB As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEDBColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Properties over the VERWEIIPCIDBER block, following the same pattern as the first two
    ''' blocks.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERWEIIPCIDBER_ID")> Public Property VERWEIIPCIDBER_ID As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIIPCIDBER_IDFIC")> Public Property VERWEIIPCIDBER_IDFIC As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDFICColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIIPCIDBER_IDQMODE")> Public Property VERWEIIPCIDBER_IDQMODE As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIIPCIDBER_IDINFOCONDPARAM")> Public Property VERWEIIPCIDBER_IDINFOCONDPARAM As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDINFOCONDPARAMColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIIPCIDBER_IDDB")> Public Property VERWEIIPCIDBER_IDDB As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDDBColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDDBColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Shown as "VERWEIIPCIDBER_DESC".
    ''' </summary>
    <System.ComponentModel.DisplayName("VERWEIIPCIDBER_DESC")> Public Property VERWEIIPCIDBER_VALUE As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIIPCIDBER_VALUEFIC")> Public Property VERWEIIPCIDBER_VALUEFIC As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIIPCIDBER_VALUEQMODE")> Public Property VERWEIIPCIDBER_VALUEQMODE As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("VERWEIIPCIDBER_VALUEINFOCONDPARAM")> Public Property VERWEIIPCIDBER_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Shown under the bare name "VERWEIIPCIDBER"; this is the last of the thirty view properties.
    ''' </summary>
    <System.ComponentModel.DisplayName("VERWEIIPCIDBER")> Public Property VERWEIIPCIDBER_VALUEDB As String
      Get
        Return Me.Get(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEDBColumn, value)
      End Set
    End Property


    End Class

  End Class

End Namespace
