' Defines the column accessors, the row factory and the nested table and row types for a model
' view over a table keyed by PKEY that hangs beneath an AKTE table. The nested table builds eight
' columns. When it is given a parent AKTE table, it also creates twelve child tables and links
' each child's REFPKEY to this table's PKEY. The parameterless form used by Clone skips the
' children and the relations. New rows get their key from their row identifier, and CreateView
' picks a view constructor by the runtime type of the parent row. The row type reads and writes
' values through the table's column objects, and its child-row property finds or creates the
' linked RT_FABASMANBER row.
Imports System.Linq

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Rules

Namespace BaseTypes.P6.AKTE
  Partial Public Class BV_RT_FABASMANBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
    ''' <summary>
    ''' Each of these read-only properties returns the column object held in the matching
    ''' underscore-prefixed field of this partial class, and nothing is created or cached on access.
    ''' The first five expose the ID group of this view's own table: ID, IDFIC, IDQMODE,
    ''' IDINFOCONDPARAM and IDDB. The remaining properties come in groups of five VALUE columns, one
    ''' group for each child table that the nested table's constructor relates to PKEY.
    ''' </summary>
    Public ReadOnly Property BV_RT_FABASMANBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BV_RT_FABASMANBER_IDColumn
      End Get
    End Property
    Public ReadOnly Property BV_RT_FABASMANBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BV_RT_FABASMANBER_IDFICColumn
      End Get
    End Property
    Public ReadOnly Property BV_RT_FABASMANBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BV_RT_FABASMANBER_IDQMODEColumn
      End Get
    End Property
    Public ReadOnly Property BV_RT_FABASMANBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BV_RT_FABASMANBER_IDINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property BV_RT_FABASMANBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BV_RT_FABASMANBER_IDDBColumn
      End Get
    End Property
    ''' <summary>
    ''' Each later group repeats the suffix order of the ID group: plain, FIC, QMODE, INFOCONDPARAM,
    ''' DB. The groups follow the same order as the CreateRelation calls, starting with
    ''' RT_FABASMANBER and ending with RT_ZHLUEBERIDBER.
    ''' </summary>
    Public ReadOnly Property RT_FABASMANBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASMANBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property RT_FABASMANBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASMANBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property RT_FABASMANBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASMANBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property RT_FABASMANBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASMANBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property RT_FABASMANBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASMANBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property RT_FABASSTGBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASSTGBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property RT_FABASSTGBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASSTGBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property RT_FABASSTGBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASSTGBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property RT_FABASSTGBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASSTGBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property RT_FABASSTGBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASSTGBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property RT_FABASDATBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASDATBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property RT_FABASDATBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASDATBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property RT_FABASDATBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASDATBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property RT_FABASDATBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASDATBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property RT_FABASDATBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_FABASDATBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASMANBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASMANBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASMANBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASMANBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASMANBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASMANBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASMANBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASMANBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASMANBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASMANBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASSTGBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASSTGBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASSTGBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASSTGBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASSTGBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASSTGBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASSTGBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASSTGBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASSTGBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASSTGBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASDATBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASDATBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASDATBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASDATBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASDATBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASDATBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASDATBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASDATBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZBASDATBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZBASDATBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZENDMANBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZENDMANBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZENDMANBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZENDMANBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZENDMANBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZENDMANBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZENDMANBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZENDMANBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZENDMANBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZENDMANBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZZTDIFBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZZTDIFBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZZTDIFBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZZTDIFBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZZTDIFBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZZTDIFBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZZTDIFBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZZTDIFBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZZTDIFBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZZTDIFBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZZTEINBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZZTEINBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZZTEINBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZZTEINBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZZTEINBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZZTEINBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZZTEINBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZZTEINBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZZTEINBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZZTEINBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZENDEBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZENDEBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZENDEBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZENDEBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZENDEBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZENDEBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZENDEBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZENDEBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property RT_LZENDEBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_LZENDEBER_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' RT_ZHLUEBERBER and RT_ZHLUEBERIDBER are separate child tables with separate relations, so
    ''' despite the similar names these two groups refer to different columns.
    ''' </summary>
    Public ReadOnly Property RT_ZHLUEBERBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_ZHLUEBERBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property RT_ZHLUEBERBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_ZHLUEBERBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property RT_ZHLUEBERBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_ZHLUEBERBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property RT_ZHLUEBERBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_ZHLUEBERBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property RT_ZHLUEBERBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_ZHLUEBERBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property RT_ZHLUEBERIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_ZHLUEBERIDBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property RT_ZHLUEBERIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_ZHLUEBERIDBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property RT_ZHLUEBERIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_ZHLUEBERIDBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property RT_ZHLUEBERIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_ZHLUEBERIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property RT_ZHLUEBERIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _RT_ZHLUEBERIDBER_VALUEDBColumn
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps a row of the underlying table in this view's row-view type. The CType cast requires
    ''' the inner row to be a BV_RT_FABASMANBERRow or a derived type; any other row type throws
    ''' InvalidCastException, while Nothing passes through the cast as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BV_RT_FABASMANBERRowView(Me, CType(innerRow, BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow))
    End Function

    ''' <summary>
    ''' Reports the row-view type, not the table's row type. Asking the view gives
    ''' BV_RT_FABASMANBERRowView, while the nested table's RowType gives BV_RT_FABASMANBERRow, so
    ''' code that builds rows from RowType gets different types depending on which object it asks.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BV_RT_FABASMANBERRowView)
      End Get
    End Property

    Partial Public Class BV_RT_FABASMANBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
      ''' <summary>
      ''' These are ReadOnly fields, so they can only be assigned inside a constructor; that is why
      ''' both constructors repeat the same eight assignments. AddColumns adds them to Columns in
      ''' this declaration order.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only non-string column and its default is 0; every string column defaults to
      ''' Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
#End Region

#Region "Constructors"
      ''' <summary>
      ''' Builds only the columns, with no child tables and no relations. Clone uses this form and
      ''' passes the bare instance to InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_RT_FABASMANBER")
        ' PKEY is the only column flagged IsPKey, and it is the column the relations below and the
        ' child-row lookup use as this table's key. Every column here starts with an empty filter
        ' array.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", CType(Nothing, String), New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", CType(Nothing, String), New ObroFen.Data.ModelColumnFilter() {})
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", CType(Nothing, String), New ObroFen.Data.ModelColumnFilter() {})
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", CType(Nothing, String), New ObroFen.Data.ModelColumnFilter() {})
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", CType(Nothing, String), New ObroFen.Data.ModelColumnFilter() {})
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", CType(Nothing, String), New ObroFen.Data.ModelColumnFilter() {})
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", CType(Nothing, String), New ObroFen.Data.ModelColumnFilter() {})
        ' AddColumns reads the eight fields, so it must run after all of them are assigned; called
        ' earlier, it would pass Nothing for the unassigned ones.
        AddColumns()
        ' InitClass runs last, once the columns are in the collection.
        InitClass()
      End Sub

      ''' <summary>
      ''' This constructor sets up the full hierarchy. It passes the parent AKTE table to the base
      ''' constructor along with the table name, then adds columns, child tables and relations in
      ''' that order.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New("BV_RT_FABASMANBER", parentTable)
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", CType(Nothing, String), New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", CType(Nothing, String), New ObroFen.Data.ModelColumnFilter() {})
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", CType(Nothing, String), New ObroFen.Data.ModelColumnFilter() {})
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", CType(Nothing, String), New ObroFen.Data.ModelColumnFilter() {})
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", CType(Nothing, String), New ObroFen.Data.ModelColumnFilter() {})
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", CType(Nothing, String), New ObroFen.Data.ModelColumnFilter() {})
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", CType(Nothing, String), New ObroFen.Data.ModelColumnFilter() {})
        AddColumns()
        ' The child tables must exist before the relations below. Each CreateRelation looks up the
        ' child's REFPKEY column by table name through MyBase.Column, so swapping these steps
        ' would leave the lookups nothing to find.
        CreateChildTables()
        ' Each relation ties this table's PKEY to the REFPKEY of one child table, so a child row
        ' belongs to the parent row whose PKEY equals its REFPKEY. For example, an RT_LZENDEBER
        ' row with REFPKEY "k1" belongs to the row with PKEY "k1". Each relation name is the two
        ' table names joined by an underscore, and all twelve calls pass True as the last
        ' argument.
        MyBase.CreateRelation("BV_RT_FABASMANBER_RT_FABASMANBER", MyBase.Columns.Column("PKEY"), MyBase.Column("RT_FABASMANBER", "REFPKEY"), True)
        MyBase.CreateRelation("BV_RT_FABASMANBER_RT_FABASSTGBER", MyBase.Columns.Column("PKEY"), MyBase.Column("RT_FABASSTGBER", "REFPKEY"), True)
        MyBase.CreateRelation("BV_RT_FABASMANBER_RT_FABASDATBER", MyBase.Columns.Column("PKEY"), MyBase.Column("RT_FABASDATBER", "REFPKEY"), True)
        MyBase.CreateRelation("BV_RT_FABASMANBER_RT_LZBASMANBER", MyBase.Columns.Column("PKEY"), MyBase.Column("RT_LZBASMANBER", "REFPKEY"), True)
        MyBase.CreateRelation("BV_RT_FABASMANBER_RT_LZBASSTGBER", MyBase.Columns.Column("PKEY"), MyBase.Column("RT_LZBASSTGBER", "REFPKEY"), True)
        MyBase.CreateRelation("BV_RT_FABASMANBER_RT_LZBASDATBER", MyBase.Columns.Column("PKEY"), MyBase.Column("RT_LZBASDATBER", "REFPKEY"), True)
        MyBase.CreateRelation("BV_RT_FABASMANBER_RT_LZENDMANBER", MyBase.Columns.Column("PKEY"), MyBase.Column("RT_LZENDMANBER", "REFPKEY"), True)
        MyBase.CreateRelation("BV_RT_FABASMANBER_RT_LZZTDIFBER", MyBase.Columns.Column("PKEY"), MyBase.Column("RT_LZZTDIFBER", "REFPKEY"), True)
        MyBase.CreateRelation("BV_RT_FABASMANBER_RT_LZZTEINBER", MyBase.Columns.Column("PKEY"), MyBase.Column("RT_LZZTEINBER", "REFPKEY"), True)
        MyBase.CreateRelation("BV_RT_FABASMANBER_RT_LZENDEBER", MyBase.Columns.Column("PKEY"), MyBase.Column("RT_LZENDEBER", "REFPKEY"), True)
        MyBase.CreateRelation("BV_RT_FABASMANBER_RT_ZHLUEBERBER", MyBase.Columns.Column("PKEY"), MyBase.Column("RT_ZHLUEBERBER", "REFPKEY"), True)
        MyBase.CreateRelation("BV_RT_FABASMANBER_RT_ZHLUEBERIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("RT_ZHLUEBERIDBER", "REFPKEY"), True)
        ' InitClass runs only after the columns, child tables and relations are all in place.
        InitClass()
      End Sub
#End Region

#Region "Clone"
      ''' <summary>
      ''' The copy is made through the parameterless constructor, so it starts without child tables
      ''' or relations; anything beyond the columns depends on InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable())
      End Function
#End Region

#Region "AddColumns"
      ''' <summary>
      ''' Adds the eight columns in declaration order. Both constructors call it before anything
      ''' else uses Columns, and the relation lookups depend on PKEY being present.
      ''' </summary>
      Protected Overloads Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(IDColumn)
        Me.Columns.Add(IDFICColumn)
        Me.Columns.Add(IDQMODEColumn)
        Me.Columns.Add(IDINFOCONDPARAMColumn)
        Me.Columns.Add(IDDBColumn)
      End Sub
#End Region

#Region "CreateChildTables"
      ''' <summary>
      ''' Creates one child table for each relation in the public constructor, passing Me as each
      ''' child's parent. The locals are never read again, so the tables stay reachable only through
      ''' the link their constructors make to this table, and the CreateRelation lookups depend on
      ''' that link. The numeric suffixes of the locals do not match the creation order. Because
      ''' this method is Overridable and called from a constructor, an override runs before a
      ''' derived class's own constructor body.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' The first child created is RT_FABASMANBER, the table the row's RT_FABASMANBER_Row
        ' property reads and writes.
        Dim childTable01 As PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_FABASMANBERTable _
            = New PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_FABASMANBERTable(Me)

        Dim childTable08 As PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_FABASSTGBERTable _
            = New PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_FABASSTGBERTable(Me)

        Dim childTable18 As PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_FABASDATBERTable _
            = New PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_FABASDATBERTable(Me)

        Dim childTable02 As PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZBASMANBERTable _
            = New PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZBASMANBERTable(Me)

        Dim childTable12 As PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZBASSTGBERTable _
            = New PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZBASSTGBERTable(Me)

        Dim childTable11 As PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZBASDATBERTable _
            = New PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZBASDATBERTable(Me)

        Dim childTable03 As PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZENDMANBERTable _
            = New PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZENDMANBERTable(Me)

        Dim childTable217 As PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZZTDIFBERTable _
            = New PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZZTDIFBERTable(Me)

        Dim childTable13 As PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZZTEINBERTable _
            = New PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZZTEINBERTable(Me)

        Dim childTable14 As PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZENDEBERTable _
            = New PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_LZENDEBERTable(Me)

        Dim childTable04 As PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_ZHLUEBERBERTable _
            = New PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_ZHLUEBERBERTable(Me)

        ' RT_ZHLUEBERIDBER is created last, matching the last CreateRelation call.
        Dim childTable15 As PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_ZHLUEBERIDBERTable _
            = New PO7DataClassLibrary.BaseTypes.P6.AKTE.BV_RT_FABASMANBERView.RT_ZHLUEBERIDBERTable(Me)

      End Sub
#End Region

#Region "NewView"
      ''' <summary>
      ''' Chooses a view constructor by the runtime type of parentRow. With no parent row, the view
      ''' covers this whole table. A row or row view of the parent AKTE table, or of this same
      ''' table, goes to a matching constructor together with parentRelation. Any other row type
      ''' falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, _
          parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If (parentRow Is Nothing) Then
          ' With no parent row, the view is built over this table alone and parentRelation is not
          ' used.
          Return New BV_RT_FABASMANBERView(Me)
        ElseIf (TypeOf parentRow Is AKTEView.AKTERowView) Then
          ' A row view of the parent AKTE table is checked before the plain AKTE row type.
          Return New BV_RT_FABASMANBERView(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf (TypeOf parentRow Is AKTEView.AKTETable.AKTERow) Then
          Return New BV_RT_FABASMANBERView(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf (TypeOf parentRow Is BV_RT_FABASMANBERView.BV_RT_FABASMANBERRowView) Then
          ' A row view or row of this same table can also act as the parent and is passed along
          ' with the relation.
          Return New BV_RT_FABASMANBERView(CType(parentRow, BV_RT_FABASMANBERView.BV_RT_FABASMANBERRowView), parentRelation)
        ElseIf (TypeOf parentRow Is BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow) Then
          Return New BV_RT_FABASMANBERView(CType(parentRow, BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow), parentRelation)
        End If

        ' Reached only when parentRow is not Nothing and matched none of the four types above.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
#End Region

#Region "Row"
      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column, so each row made by NewRow
      ''' starts with its own identifier as its key, the value the relations and the child lookup
      ''' match against REFPKEY. Callers can still overwrite PKEY afterwards.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates a typed row bound to this table and passes it through InitRow before returning it.
      ''' No AddRow call is made here; the child-row property below shows the pattern of calling
      ''' NewRow first and then AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BV_RT_FABASMANBERRow(Me))
      End Function

      ''' <summary>
      ''' Returns the plain row type, unlike the enclosing view's RowType, which returns the
      ''' row-view type.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_RT_FABASMANBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Classifies this table as a view, not a base table, for any code that branches on
      ''' TableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.View
        End Get
      End Property

      Partial Public Class BV_RT_FABASMANBERRow
        Inherits ObroFen.Data.ModelRow
#Region "Properties"
        ''' <summary>
        ''' The row keeps its table in _container. Every property below casts it back to
        ''' BV_RT_FABASMANBERTable to reach the column fields, so a row whose container is another
        ''' table type throws InvalidCastException on its first property access.
        ''' </summary>
        Public Sub New(ByVal table As BV_RT_FABASMANBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' Values go through the base Get and Set, keyed by the column object rather than by a
            ' name string. The typed column fields on the table are therefore the only link
            ' between each property and its column.
            Return [Get](Of String)(CType(_container, BV_RT_FABASMANBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, BV_RT_FABASMANBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, BV_RT_FABASMANBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, BV_RT_FABASMANBERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The value is an Integer; the other seven properties of this row are strings.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, BV_RT_FABASMANBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(CType(_container, BV_RT_FABASMANBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID As String
          Get
            Return [Get](Of String)(CType(_container, BV_RT_FABASMANBERTable).IDColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, BV_RT_FABASMANBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return [Get](Of String)(CType(_container, BV_RT_FABASMANBERTable).IDFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, BV_RT_FABASMANBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return [Get](Of String)(CType(_container, BV_RT_FABASMANBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, BV_RT_FABASMANBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, BV_RT_FABASMANBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, BV_RT_FABASMANBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return [Get](Of String)(CType(_container, BV_RT_FABASMANBERTable).IDDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, BV_RT_FABASMANBERTable).IDDBColumn, value)
          End Set
        End Property
#End Region

#Region "Child Row Properties"

        ''' <summary>
        ''' A get-or-create accessor. It returns the first RT_FABASMANBER row whose REFPKEY equals
        ''' this row's PKEY. If there is none, it builds a new child row, links it and adds it to
        ''' the child table. A plain read of this property can therefore add a row to the child
        ''' table.
        ''' </summary>
        Public ReadOnly Property RT_FABASMANBER_Row As RT_FABASMANBERTable.RT_FABASMANBERRow
          Get
            ' Looks up the child table by name through GetSafeChildTableProperties and casts it; a
            ' table of any other type makes the cast throw InvalidCastException.
            Dim childTable01 As RT_FABASMANBERTable = CType(Me.GetSafeChildTableProperties("RT_FABASMANBER"), RT_FABASMANBERTable)

            ' Uses the index built on the single REFPKEY column and takes the rows stored under
            ' this row's PKEY. For example, with PKEY "a1", only child rows whose REFPKEY is "a1"
            ' come back.
            Dim rows = childTable01.IndexContainer.GetIndex(
              New ObroFen.Data.ModelColumn() {childTable01.REFPKEYColumn}).Rows(PKEY)
            ' When several children share the key, only the first in the index's order is
            ' returned; the rest are ignored.
            If (rows.Count <> 0) Then Return CType(rows(0), RT_FABASMANBERTable.RT_FABASMANBERRow)

            ' The new row comes from the child table's own NewRow and is cast to its typed row
            ' class.
            Dim row = CType(childTable01.NewRow, RT_FABASMANBERTable.RT_FABASMANBERRow)

            ' The child gets its own key: a new GUID in "N" format, which is 32 hexadecimal digits
            ' with no hyphens.
            row.PKEY = System.Guid.NewGuid.ToString("N")
            ' Setting REFPKEY to this row's PKEY is what ties the child to this row through the
            ' RT_FABASMANBER relation created in the table constructor.
            row.REFPKEY = PKEY

            ' The row is added only after both keys are set, so it enters the child table already
            ' linked.
            Call childTable01.AddRow(row)

            ' Returns the same object that was created and added above; the cast repeats the one
            ' made at creation.
            Return CType(row, RT_FABASMANBERTable.RT_FABASMANBERRow)
          End Get
        End Property

#End Region

      End Class
#End Region

    End Class


  End Class

End Namespace
