' Defines a typed data model for AKTEST16 records, two child tables (BDMERKID and BDMERKPERSID)
' and a flat view that joins their value columns into one row shape. AKTEST16Table is built under
' an AKTEView.AKTETable parent, creates both child tables with itself as parent, and links its
' PKEY to their REFPKEY through named relations. Each typed row reads and writes through the
' column objects of its own table. An AKTEST16Row finds its BDMERKID or BDMERKPERSID child by PKEY
' and creates one when none matches. AKTEST16View maps 26 prefixed columns onto the three tables
' in CreateColumns, AKTEST16RowView reads and writes them, and CreateView on the table picks the
' view constructor that fits the parent row it receives.
Imports ObroFen
Imports PatConstants
Imports ObroFen.Data


Namespace BaseTypes.P6.AKTE

  ''' <summary>
  ''' View over the AKTEST16 data, registered under the view name "AKTE_AKTEST16", which every
  ''' constructor passes to the base. It holds no row data of its own: CreateColumns maps view
  ''' columns onto columns of the AKTEST16, BDMERKID and BDMERKPERSID tables, and NewRow wraps each
  ''' inner row in an AKTEST16RowView.
  ''' </summary>
  Public Class AKTEST16View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Viewcolumn - Vars"
    ' Vars
    Protected _AKTEST16_BDMERKVALUEColumn As Data.Generic.ModelColumn(Of System.Nullable(Of Boolean), System.Nullable(Of Boolean))
    ''' <summary>
    ''' Declared as a plain Date rather than Nullable(Of Date), so the row accessors for this column
    ''' deal in a Date structure and not in a Nullable.
    ''' </summary>
    Protected _AKTEST16_BDMERKDTColumn As Data.Generic.ModelColumn(Of Date, Date)
    ''' <summary>
    ''' Seventeen fields mirror the BDMERKID child table: VALUE, VALUEFIC, VALUEQMODE,
    ''' VALUEINFOCONDPARAM and VALUEDB, then VALUE1 through VALUE12. The child's PKEY, REFPKEY and
    ''' IDX columns are not exposed by the view.
    ''' </summary>
    Protected _BDMERKID_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKID_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKID_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKID_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps the BDMERKID VALUEDB column, which AKTEST16Row.BDMERKID compares and writes as the
    ''' stored key and which AKTEST16RowView labels with display name "BDMERKID".
    ''' </summary>
    Protected _BDMERKID_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUE1 to VALUE12 of BDMERKID. The typed parent row sets all twelve to Nothing whenever its
    ''' BDMERKID key changes, so they read as Nothing after such a change until something writes
    ''' them again.
    ''' </summary>
    Protected _BDMERKID_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKID_VALUE2Column As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKID_VALUE3Column As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKID_VALUE4Column As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKID_VALUE5Column As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKID_VALUE6Column As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKID_VALUE7Column As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKID_VALUE8Column As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKID_VALUE9Column As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKID_VALUE10Column As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKID_VALUE11Column As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKID_VALUE12Column As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Seven fields mirror the BDMERKPERSID child table, which has the same leading value columns
    ''' as BDMERKID but only VALUE1 and VALUE2 after them.
    ''' </summary>
    Protected _BDMERKPERSID_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKPERSID_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKPERSID_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKPERSID_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Key column of BDMERKPERSID, written by AKTEST16Row.BDMERKPERSID and shown by the row view
    ''' under display name "BDMERKPERSID".
    ''' </summary>
    Protected _BDMERKPERSID_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKPERSID_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
    Protected _BDMERKPERSID_VALUE2Column As Data.Generic.ModelColumn(Of String, String)
#End Region

    ''' <summary>
    ''' Root constructor over an AKTEST16Table with no parent row. AKTEST16Table.CreateView uses it
    ''' when it receives Nothing as parent row.
    ''' </summary>
    Public Sub New(mt As AKTEST16Table)
      MyBase.New("AKTE_AKTEST16", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the static type of the parent: a row view or a
    ''' plain row of AKTE or of AKTEST16. Each forwards the parent and the relation unchanged, with
    ''' the same view name, to the base constructor, and CreateView calls the matching one after its
    ''' TypeOf checks.
    ''' </summary>
    Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST16", parentRow, relation)
    End Sub
    Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST16", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Accepts an AKTEST16 row view as parent, so an AKTEST16View can be created under a row of its
    ''' own kind.
    ''' </summary>
    Public Sub New(parentRow As AKTEST16RowView, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST16", parentRow, relation)
    End Sub
    Public Sub New(parentRow As AKTEST16Table.AKTEST16Row, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST16", parentRow, relation)
    End Sub

#Region "Create Colums"
    ''' <summary>
    ''' Builds the 26 view columns in a fixed order: two from AKTEST16, seventeen from BDMERKID and
    ''' seven from BDMERKPERSID. Each column is named "&lt;table&gt;_&lt;column&gt;", wraps the
    ''' typed column of the same name in the source table, is stored in its field and is added to
    ''' Columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The three source tables are fetched from _tables by table name. DirectCast throws
      ' InvalidCastException if the entry under a name is not of the expected typed table class,
      ' and every column below depends on these three references.
      Dim baseT_AKTEST16 As AKTEST16Table = DirectCast(_tables.Value("AKTEST16"), AKTEST16Table)
      Dim baseT_BDMERKID As BDMERKIDTable = DirectCast(_tables.Value("BDMERKID"), BDMERKIDTable)
      ' The keys used for the children are the same strings their constructors pass to the base,
      ' "BDMERKID" and "BDMERKPERSID". A rename on either side has to be matched here.
      Dim baseT_BDMERKPERSID As BDMERKPERSIDTable = DirectCast(_tables.Value("BDMERKPERSID"), BDMERKPERSIDTable)
      ' Vars
      _AKTEST16_BDMERKVALUEColumn = New Data.Generic.ModelColumn(Of System.Nullable(Of Boolean), System.Nullable(Of Boolean))("AKTEST16_BDMERKVALUE", baseT_AKTEST16.BDMERKVALUEColumn)
      ' Example of the naming rule: table AKTEST16 and column BDMERKVALUE give the view column
      ' "AKTEST16_BDMERKVALUE", which the row view property of the same name reads through this
      ' field.
      Columns.Add(_AKTEST16_BDMERKVALUEColumn)
      _AKTEST16_BDMERKDTColumn = New Data.Generic.ModelColumn(Of Date, Date)("AKTEST16_BDMERKDT", baseT_AKTEST16.BDMERKDTColumn)
      Columns.Add(_AKTEST16_BDMERKDTColumn)
      ' From here on the source is the BDMERKID child table. The view column "BDMERKID_VALUE" is
      ' shown by AKTEST16RowView with display name "BDMERKID_DESC", matching
      ' AKTEST16Row.BDMERKID_DESC, which reads the same VALUE column.
      _BDMERKID_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUE", baseT_BDMERKID.VALUEColumn)
      Columns.Add(_BDMERKID_VALUEColumn)
      _BDMERKID_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUEFIC", baseT_BDMERKID.VALUEFICColumn)
      Columns.Add(_BDMERKID_VALUEFICColumn)
      _BDMERKID_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUEQMODE", baseT_BDMERKID.VALUEQMODEColumn)
      Columns.Add(_BDMERKID_VALUEQMODEColumn)
      _BDMERKID_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUEINFOCONDPARAM", baseT_BDMERKID.VALUEINFOCONDPARAMColumn)
      Columns.Add(_BDMERKID_VALUEINFOCONDPARAMColumn)
      ' BDMERKID_VALUEDB carries the key that AKTEST16Row.BDMERKID writes into the child row's
      ' VALUEDB.
      _BDMERKID_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUEDB", baseT_BDMERKID.VALUEDBColumn)
      Columns.Add(_BDMERKID_VALUEDBColumn)
      ' The numbered columns keep their suffix in the view name, so BDMERKID.VALUE7Column becomes
      ' "BDMERKID_VALUE7".
      _BDMERKID_VALUE1Column = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUE1", baseT_BDMERKID.VALUE1Column)
      Columns.Add(_BDMERKID_VALUE1Column)
      _BDMERKID_VALUE2Column = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUE2", baseT_BDMERKID.VALUE2Column)
      Columns.Add(_BDMERKID_VALUE2Column)
      _BDMERKID_VALUE3Column = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUE3", baseT_BDMERKID.VALUE3Column)
      Columns.Add(_BDMERKID_VALUE3Column)
      _BDMERKID_VALUE4Column = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUE4", baseT_BDMERKID.VALUE4Column)
      Columns.Add(_BDMERKID_VALUE4Column)
      _BDMERKID_VALUE5Column = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUE5", baseT_BDMERKID.VALUE5Column)
      Columns.Add(_BDMERKID_VALUE5Column)
      _BDMERKID_VALUE6Column = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUE6", baseT_BDMERKID.VALUE6Column)
      Columns.Add(_BDMERKID_VALUE6Column)
      _BDMERKID_VALUE7Column = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUE7", baseT_BDMERKID.VALUE7Column)
      Columns.Add(_BDMERKID_VALUE7Column)
      _BDMERKID_VALUE8Column = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUE8", baseT_BDMERKID.VALUE8Column)
      Columns.Add(_BDMERKID_VALUE8Column)
      _BDMERKID_VALUE9Column = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUE9", baseT_BDMERKID.VALUE9Column)
      Columns.Add(_BDMERKID_VALUE9Column)
      _BDMERKID_VALUE10Column = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUE10", baseT_BDMERKID.VALUE10Column)
      Columns.Add(_BDMERKID_VALUE10Column)
      _BDMERKID_VALUE11Column = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUE11", baseT_BDMERKID.VALUE11Column)
      Columns.Add(_BDMERKID_VALUE11Column)
      _BDMERKID_VALUE12Column = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUE12", baseT_BDMERKID.VALUE12Column)
      Columns.Add(_BDMERKID_VALUE12Column)
      ' BDMERKPERSID columns follow the same pattern but stop at VALUE2, because BDMERKPERSIDTable
      ' defines no VALUE3 to VALUE12.
      _BDMERKPERSID_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKPERSID_VALUE", baseT_BDMERKPERSID.VALUEColumn)
      Columns.Add(_BDMERKPERSID_VALUEColumn)
      _BDMERKPERSID_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKPERSID_VALUEFIC", baseT_BDMERKPERSID.VALUEFICColumn)
      Columns.Add(_BDMERKPERSID_VALUEFICColumn)
      _BDMERKPERSID_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKPERSID_VALUEQMODE", baseT_BDMERKPERSID.VALUEQMODEColumn)
      Columns.Add(_BDMERKPERSID_VALUEQMODEColumn)
      _BDMERKPERSID_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKPERSID_VALUEINFOCONDPARAM", baseT_BDMERKPERSID.VALUEINFOCONDPARAMColumn)
      Columns.Add(_BDMERKPERSID_VALUEINFOCONDPARAMColumn)
      _BDMERKPERSID_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKPERSID_VALUEDB", baseT_BDMERKPERSID.VALUEDBColumn)
      Columns.Add(_BDMERKPERSID_VALUEDBColumn)
      _BDMERKPERSID_VALUE1Column = New Data.Generic.ModelColumn(Of String, String)("BDMERKPERSID_VALUE1", baseT_BDMERKPERSID.VALUE1Column)
      Columns.Add(_BDMERKPERSID_VALUE1Column)
      ' Last column added. The field list, the ColumnHandle region and the row view properties
      ' repeat the same 26 names, so a column added here needs a field, a handle and a row view
      ' property too.
      _BDMERKPERSID_VALUE2Column = New Data.Generic.ModelColumn(Of String, String)("BDMERKPERSID_VALUE2", baseT_BDMERKPERSID.VALUE2Column)
      Columns.Add(_BDMERKPERSID_VALUE2Column)
    End Sub
#End Region

#Region "ColumnHandle"
    ''' <summary>
    ''' Read-only handles to the view columns built in CreateColumns. AKTEST16RowView casts its
    ''' container to AKTEST16View and passes these to Get and Set, so a row view property only works
    ''' once the matching field has been assigned.
    ''' </summary>
    Public ReadOnly Property AKTEST16_BDMERKVALUEColumn As Data.Generic.ModelColumn(Of System.Nullable(Of Boolean), System.Nullable(Of Boolean))
      Get
        Return _AKTEST16_BDMERKVALUEColumn
      End Get
    End Property
    Public ReadOnly Property AKTEST16_BDMERKDTColumn As Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _AKTEST16_BDMERKDTColumn
      End Get
    End Property
    ''' <summary>
    ''' Handle for BDMERKID VALUE, the column that both AKTEST16Row.BDMERKID_DESC and the row view's
    ''' "BDMERKID_DESC" display name refer to.
    ''' </summary>
    Public ReadOnly Property BDMERKID_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property BDMERKID_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property BDMERKID_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property BDMERKID_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    ''' <summary>
    ''' Handle for the BDMERKID key column. The row view shows it under display name "BDMERKID".
    ''' </summary>
    Public ReadOnly Property BDMERKID_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' The twelve numbered BDMERKID handles follow one pattern; each returns the field assigned
    ''' from the VALUE column with the same number.
    ''' </summary>
    Public ReadOnly Property BDMERKID_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUE1Column
      End Get
    End Property
    Public ReadOnly Property BDMERKID_VALUE2Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUE2Column
      End Get
    End Property
    Public ReadOnly Property BDMERKID_VALUE3Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUE3Column
      End Get
    End Property
    Public ReadOnly Property BDMERKID_VALUE4Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUE4Column
      End Get
    End Property
    Public ReadOnly Property BDMERKID_VALUE5Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUE5Column
      End Get
    End Property
    Public ReadOnly Property BDMERKID_VALUE6Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUE6Column
      End Get
    End Property
    Public ReadOnly Property BDMERKID_VALUE7Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUE7Column
      End Get
    End Property
    Public ReadOnly Property BDMERKID_VALUE8Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUE8Column
      End Get
    End Property
    Public ReadOnly Property BDMERKID_VALUE9Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUE9Column
      End Get
    End Property
    Public ReadOnly Property BDMERKID_VALUE10Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUE10Column
      End Get
    End Property
    Public ReadOnly Property BDMERKID_VALUE11Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUE11Column
      End Get
    End Property
    Public ReadOnly Property BDMERKID_VALUE12Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKID_VALUE12Column
      End Get
    End Property
    ''' <summary>
    ''' Handles for the BDMERKPERSID columns. They parallel the BDMERKID ones but have no VALUE3 to
    ''' VALUE12.
    ''' </summary>
    Public ReadOnly Property BDMERKPERSID_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKPERSID_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property BDMERKPERSID_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKPERSID_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property BDMERKPERSID_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKPERSID_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property BDMERKPERSID_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKPERSID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    ''' <summary>
    ''' Handle for the BDMERKPERSID key column, shown by the row view under display name
    ''' "BDMERKPERSID".
    ''' </summary>
    Public ReadOnly Property BDMERKPERSID_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKPERSID_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property BDMERKPERSID_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKPERSID_VALUE1Column
      End Get
    End Property
    ''' <summary>
    ''' Last handle; it matches the last column added in CreateColumns.
    ''' </summary>
    Public ReadOnly Property BDMERKPERSID_VALUE2Column As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BDMERKPERSID_VALUE2Column
      End Get
    End Property
#End Region

    ' Provide typed RowView
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      ' Wraps each inner row supplied by the base in the typed row view. CType expects an
      ' AKTEST16Table.AKTEST16Row, and any other ModelRowBase makes it throw InvalidCastException.
      Return New AKTEST16RowView(Me, CType(innerRow, AKTEST16Table.AKTEST16Row))
    End Function

    ''' <summary>
    ''' Reports AKTEST16RowView, the same type that NewRow above creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(AKTEST16RowView)
      End Get
    End Property

#Region "Sub-Classes"
    ''' <summary>
    ''' Typed master table named "AKTEST16". It owns six columns and has BDMERKID and BDMERKPERSID
    ''' as child tables linked from PKEY to REFPKEY. It creates AKTEST16Row instances and builds an
    ''' AKTEST16View for the kinds of parent row CreateView tests for.
    ''' </summary>
    Public Class AKTEST16Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ' Table Columns

      Protected Sub New()
        ' Protected parameterless constructor, used by Clone. It sets the name and columns with no
        ' parent table and creates no child tables and no relations.
        MyBase.New("AKTEST16")

        ' Columns are registered before InitClass, the same order the public constructor keeps.
        AddColumns()
        InitClass()
      End Sub

      ' Table Columns
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY and REFPKEYMAIN are plain string columns. Only PKEY is flagged IsPKey, and only
      ''' PKEY takes part in the relations this table creates.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly REFPKEYMAINColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
      ''' <summary>
      ''' Integer column, exposed on AKTEST16Row as IDX and not mapped into the view.
      ''' </summary>
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX")
      ''' <summary>
      ''' Nullable Boolean column: a row can hold True, False or Nothing here. The view exposes it
      ''' as AKTEST16_BDMERKVALUE.
      ''' </summary>
      Public ReadOnly BDMERKVALUEColumn As Data.Generic.ModelColumn(Of System.Nullable(Of Boolean)) = New Data.Generic.ModelColumn(Of System.Nullable(Of Boolean))("BDMERKVALUE")
      ''' <summary>
      ''' Date column, exposed in the view as AKTEST16_BDMERKDT.
      ''' </summary>
      Public ReadOnly BDMERKDTColumn As Data.Generic.ModelColumn(Of Date) = New Data.Generic.ModelColumn(Of Date)("BDMERKDT")

      ''' <summary>
      ''' Constructor used under an AKTETable parent. The steps run in order: own columns, child
      ''' tables, relations, then InitClass. The relations name the children's REFPKEY columns
      ''' through Column("BDMERKID", "REFPKEY") and Column("BDMERKPERSID", "REFPKEY"), which are the
      ''' tables CreateChildTables has just built.
      ''' </summary>
      Public Sub New(parentTable As AKTEView.AKTETable)
        MyBase.New("AKTEST16", parentTable)

        ' Columns selber hinzufügen
        AddColumns()

        ' Child Tables anlegen
        CreateChildTables()

        ' Beziehungen
        CreateRelation("AKTEST16_BDMERKID", Columns.Column("PKEY"), Column("BDMERKID", "REFPKEY"), True)
        ' Each child gets one relation from this table's PKEY to its REFPKEY, named "AKTEST16_"
        ' plus the child table name. The child-row properties of AKTEST16Row use the same
        ' PKEY-to-REFPKEY pairing, through an index on REFPKEY.
        CreateRelation("AKTEST16_BDMERKPERSID", Columns.Column("PKEY"), Column("BDMERKPERSID", "REFPKEY"), True)

        ' InitClass runs last, once columns, child tables and relations exist.
        InitClass()
      End Sub
      ''' <summary>
      ''' Builds a bare copy through the Protected constructor, which holds the same six columns,
      ''' and passes it to the base InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New AKTEST16Table)
      End Function
      ''' <summary>
      ''' Adds the six typed column fields to Columns. The fields' declaration initialisers run
      ''' right after the MyBase.New call, so they are already set when either constructor calls
      ''' this.
      ''' </summary>
      Protected Sub AddColumns()
        ' Vars
        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.REFPKEYColumn)
        Columns.Add(Me.REFPKEYMAINColumn)
        Columns.Add(Me.IDXColumn)
        Columns.Add(Me.BDMERKVALUEColumn)
        Columns.Add(Me.BDMERKDTColumn)

      End Sub

      ''' <summary>
      ''' Constructs one BDMERKIDTable and one BDMERKPERSIDTable with this table as parent. Nothing
      ''' keeps them in fields: the children are reached later by name, through Column(...) in the
      ''' constructor and the child-table lookup in AKTEST16Row. Because this method is Overridable,
      ''' a derived table can replace it, but the relation calls still expect tables named BDMERKID
      ''' and BDMERKPERSID.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' Vars
        Dim child_BDMERKIDTable As New BDMERKIDTable(Me)
        ' The second child takes this table as parent in the same way as the first.
        Dim child_BDMERKPERSIDTable As New BDMERKPERSIDTable(Me)

      End Sub
      ' Provide CreateView overrides with all known ViewTypes
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
        ' Chooses the AKTEST16View constructor by the runtime type of parentRow. Nothing gives a
        ' root view without a relation. Each of the four listed row and row view types goes to its
        ' own overload, and any other type falls to the base implementation. The TypeOf tests run
        ' in order and the first match wins, so a subclass of a listed type takes that type's
        ' branch.
        If parentRow Is Nothing Then
          Return New AKTEST16View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          ' The relation is forwarded unchanged. Only the parent row is cast to its concrete type,
          ' so the matching overload is chosen.
          Return New AKTEST16View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST16View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST16View.AKTEST16RowView Then
          ' A row view of this same view type can also be the parent, which gives an AKTEST16View
          ' under an AKTEST16 row.
          Return New AKTEST16View(CType(parentRow, AKTEST16View.AKTEST16RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST16View.AKTEST16Table.AKTEST16Row Then
          Return New AKTEST16View(CType(parentRow, AKTEST16View.AKTEST16Table.AKTEST16Row), parentRelation)
        Else
          ' Unknown parent row types go to the base CreateView, which this class does not override
          ' further.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function


      ' init new row
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Writes the row's RowIdentifier into the primary key column, which is PKEY, the only
        ' column here flagged IsPKey. It then returns the same row object, so rows from NewRow
        ' start with PKEY filled.
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Creates a typed AKTEST16Row bound to this table and runs it through InitRow. This call
      ''' does not add the row to the table; the child-row getters of AKTEST16Row show that pattern,
      ''' calling AddRow themselves after NewRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST16Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(AKTEST16Row)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as Standard_Detail, while both child tables report Common_Detail.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Standard_Detail
        End Get
      End Property

#Region "Sub-Classes"
      ' Provide typed Rows Class
      Public Class AKTEST16Row
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Typed row for AKTEST16Table. Each property casts the inherited _container to
        ''' AKTEST16Table to reach its typed column and calls the base Get or Set with it. The cast
        ''' throws InvalidCastException if the container is some other table.
        ''' </summary>
        Public Sub New(table As AKTEST16Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Set by InitRow to the row identifier when the row is created. The child-row properties
        ''' use this value as the REFPKEY to look up. After PKEY changes, existing children no
        ''' longer match that lookup, and the next read of BDMERKID_Row or BDMERKPERSID_Row creates
        ''' a new child.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return MyBase.Get(Of String)(CType(_container, AKTEST16Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, AKTEST16Table).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' REFPKEY and REFPKEYMAIN are plain string pass-throughs. No code in this class sets or
        ''' reads them for lookups.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return MyBase.Get(Of String)(CType(_container, AKTEST16Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, AKTEST16Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEYMAIN As String
          Get
            Return MyBase.Get(Of String)(CType(_container, AKTEST16Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, AKTEST16Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Integer accessor for IDX; like REFPKEY, no lookup in this class uses it.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return MyBase.Get(Of Integer)(CType(_container, AKTEST16Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(Of Integer)(CType(_container, AKTEST16Table).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Nullable Boolean accessor: Nothing is a third state distinct from True and False.
        ''' </summary>
        Public Property BDMERKVALUE As System.Nullable(Of Boolean)
          Get
            Return MyBase.Get(Of System.Nullable(Of Boolean))(CType(_container, AKTEST16Table).BDMERKVALUEColumn)
          End Get
          Set(ByVal value As System.Nullable(Of Boolean))
            MyBase.Set(Of System.Nullable(Of Boolean))(CType(_container, AKTEST16Table).BDMERKVALUEColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Date accessor for BDMERKDT, with no nullable wrapper.
        ''' </summary>
        Public Property BDMERKDT As Date
          Get
            Return MyBase.Get(Of Date)(CType(_container, AKTEST16Table).BDMERKDTColumn)
          End Get
          Set(ByVal value As Date)
            MyBase.Set(Of Date)(CType(_container, AKTEST16Table).BDMERKDTColumn, value)
          End Set
        End Property


        ' Child-Row(s)Property

#Region "ChildRow"
        ''' <summary>
        ''' Returns the BDMERKID row whose REFPKEY equals this row's PKEY. If none exists it creates
        ''' one and adds it, so a read can add a row to the child table. Example: a row with PKEY
        ''' "abc" and no match gets a new BDMERKID row with REFPKEY "abc" and a fresh 32-digit hex
        ''' PKEY, and the next read finds that row through the index.
        ''' </summary>
        Public ReadOnly Property BDMERKID_Row() As BDMERKIDTable.BDMERKIDRow
          Get
            ' Vars
            Dim result As BDMERKIDTable.BDMERKIDRow
            ' The child table is fetched by the name its constructor passes to the base,
            ' "BDMERKID". DirectCast throws InvalidCastException if that entry is of another type.
            Dim childTable As BDMERKIDTable = DirectCast(MyBase.GetSafeChildTableProperties("BDMERKID"), BDMERKIDTable)
            ' Gets the index keyed on the single REFPKEY column and takes its rows for this PKEY
            ' as a ModelRowCollection, which is empty when nothing matches.
            Dim rowIndex As Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

            ' With one or more matches the first is used. Further rows with the same REFPKEY are
            ' never read by this property.
            If rowIndex.Count <> 0 Then
              result = DirectCast(rowIndex(0), BDMERKIDTable.BDMERKIDRow)
            Else
              ' No match: the new row comes from the child table's NewRow, whose InitRow has
              ' already set its PKEY to the row identifier.
              result = DirectCast(childTable.NewRow, BDMERKIDTable.BDMERKIDRow)
              ' That identifier is then replaced by a new GUID in "N" format: 32 hex digits, no
              ' hyphens.
              result.PKEY = Guid.NewGuid.ToString("N")
              ' Setting REFPKEY to this row's PKEY is what lets the index lookup above match the
              ' child on the next read.
              result.REFPKEY = Me.PKEY
              ' AddRow puts the new row into the child table, where the next lookup by REFPKEY is
              ' expected to find it instead of creating another.
              childTable.AddRow(result)
            End If
            ' The returned row is either the first indexed match or the row just added.
            Return result
          End Get
        End Property

        ''' <summary>
        ''' String key of the BDMERKID child, stored in the child's VALUEDB. Both getter and setter
        ''' go through BDMERKID_Row, so either one can create the child row.
        ''' </summary>
        Public Property BDMERKID As String
          Get
            ' Reading the key can add a child row as a side effect, when none exists yet for this
            ' PKEY.
            Return Me.BDMERKID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' Get Row
            Dim childrow As BDMERKIDTable.BDMERKIDRow = BDMERKID_Row

            ' The setter acts only when the comparison delegate reports the stored VALUEDB and the
            ' new value as different. Assigning the same value again leaves every column
            ' untouched, VALUE1 to VALUE12 included.
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(childrow.VALUEDB, value) Then
              ' The new key goes into VALUEDB first; VALUE and the numbered columns follow.
              childrow.VALUEDB = value

              ' VALUE gets the raw key too, so BDMERKID_DESC returns the same string as BDMERKID
              ' until other code writes VALUE.
              childrow.VALUE = value
              ' A key change sets VALUE1 through VALUE12 to Nothing. Example: VALUEDB "A" with
              ' VALUE3 "x", then BDMERKID = "B", gives VALUEDB "B", VALUE "B" and VALUE3 Nothing.
              ' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their values.
              childrow.VALUE1 = Nothing
              childrow.VALUE2 = Nothing
              childrow.VALUE3 = Nothing
              childrow.VALUE4 = Nothing
              childrow.VALUE5 = Nothing
              childrow.VALUE6 = Nothing
              childrow.VALUE7 = Nothing
              childrow.VALUE8 = Nothing
              childrow.VALUE9 = Nothing
              childrow.VALUE10 = Nothing
              childrow.VALUE11 = Nothing
              childrow.VALUE12 = Nothing
            End If
            ' Only drops the local reference; the child row stays in its table.
            childrow = Nothing
          End Set
        End Property
        ''' <summary>
        ''' Read-only counterpart of BDMERKID that returns VALUE instead of VALUEDB. Reading it can
        ''' also create the child row through BDMERKID_Row.
        ''' </summary>
        Public ReadOnly Property BDMERKID_DESC() As String
          Get
            Return Me.BDMERKID_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create logic as BDMERKID_Row, against the BDMERKPERSID child table. It
        ''' returns the first row whose REFPKEY equals PKEY, or a new row with an "N"-format GUID as
        ''' PKEY and REFPKEY set to this PKEY, added with AddRow.
        ''' </summary>
        Public ReadOnly Property BDMERKPERSID_Row() As BDMERKPERSIDTable.BDMERKPERSIDRow
          Get
            ' Vars
            Dim result As BDMERKPERSIDTable.BDMERKPERSIDRow
            Dim childTable As BDMERKPERSIDTable = DirectCast(MyBase.GetSafeChildTableProperties("BDMERKPERSID"), BDMERKPERSIDTable)
            ' The lookup goes through the same single-column REFPKEY index, keyed by this row's
            ' PKEY.
            Dim rowIndex As Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

            If rowIndex.Count <> 0 Then
              result = DirectCast(rowIndex(0), BDMERKPERSIDTable.BDMERKPERSIDRow)
            Else
              result = DirectCast(childTable.NewRow, BDMERKPERSIDTable.BDMERKPERSIDRow)
              ' A new child's InitRow identifier is overwritten with a GUID here, just as for
              ' BDMERKID.
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              childTable.AddRow(result)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Key of the BDMERKPERSID child, kept in its VALUEDB and guarded by the same change check
        ''' as BDMERKID.
        ''' </summary>
        Public Property BDMERKPERSID As String
          Get
            Return Me.BDMERKPERSID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' Get Row
            Dim childrow As BDMERKPERSIDTable.BDMERKPERSIDRow = BDMERKPERSID_Row

            ' Same comparison as for BDMERKID: equal values skip the whole block.
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(childrow.VALUEDB, value) Then
              childrow.VALUEDB = value

              childrow.VALUE = value
              ' A key change clears only VALUE1 and VALUE2, the only numbered columns
              ' BDMERKPERSIDTable defines. Example: VALUEDB "P1" changed to "P2" sets VALUEDB and
              ' VALUE to "P2" and VALUE1 and VALUE2 to Nothing.
              childrow.VALUE1 = Nothing
              childrow.VALUE2 = Nothing
            End If
            childrow = Nothing
          End Set
        End Property
        ''' <summary>
        ''' Returns the child's VALUE, which holds the key itself right after a change made through
        ''' BDMERKPERSID.
        ''' </summary>
        Public ReadOnly Property BDMERKPERSID_DESC() As String
          Get
            Return Me.BDMERKPERSID_Row.VALUE
          End Get
        End Property

#End Region

      End Class

#End Region

    End Class

    ''' <summary>
    ''' Typed child table named "BDMERKID", whose public constructor takes an AKTEST16Table parent.
    ''' It has no child tables or relations of its own. Its rows keep a key in VALUEDB, text in
    ''' VALUE and twelve numbered string columns, and AddColumns tags each numbered column with a
    ''' "ColFunction" extended property.
    ''' </summary>
    Public Class BDMERKIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ' Table Columns

      Protected Sub New()
        ' Protected constructor for Clone, with no parent table.
        MyBase.New("BDMERKID")

        AddColumns()
        InitClass()
      End Sub

      ' Table Columns
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY holds the PKEY of the owning AKTEST16 row. AKTEST16Row indexes this column to find
      ''' its child, and the relation in AKTEST16Table pairs it with the parent PKEY.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX")
      ''' <summary>
      ''' Written together with VALUEDB by AKTEST16Row.BDMERKID and read back by BDMERKID_DESC.
      ''' </summary>
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      ''' <summary>
      ''' Key column that AKTEST16Row.BDMERKID compares against before changing anything.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB")
      ''' <summary>
      ''' VALUE1 to VALUE12 are set to Nothing by AKTEST16Row.BDMERKID whenever the key changes.
      ''' </summary>
      Public ReadOnly VALUE1Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE1")
      Public ReadOnly VALUE2Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE2")
      Public ReadOnly VALUE3Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE3")
      Public ReadOnly VALUE4Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE4")
      Public ReadOnly VALUE5Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE5")
      Public ReadOnly VALUE6Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE6")
      Public ReadOnly VALUE7Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE7")
      Public ReadOnly VALUE8Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE8")
      Public ReadOnly VALUE9Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE9")
      Public ReadOnly VALUE10Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE10")
      Public ReadOnly VALUE11Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE11")
      Public ReadOnly VALUE12Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE12")

      ''' <summary>
      ''' Public constructor under an AKTEST16Table parent. It adds the columns and runs InitClass,
      ''' with no child tables or relations.
      ''' </summary>
      Public Sub New(parentTable As AKTEST16Table)
        MyBase.New("BDMERKID", parentTable)

        ' Columns selber hinzufügen
        AddColumns()

        InitClass()
      End Sub
      ''' <summary>
      ''' Copies through the Protected constructor, which adds the same columns with the same
      ''' ColFunction markers.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BDMERKIDTable)
      End Function
      ''' <summary>
      ''' Adds all twenty columns. Right after each of VALUE1 to VALUE12 is added, it gets its own
      ''' marker string under the "ColFunction" key of its ExtendedProperties.
      ''' </summary>
      Protected Sub AddColumns()
        ' Vars
        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.REFPKEYColumn)
        Columns.Add(Me.IDXColumn)
        Columns.Add(Me.VALUEColumn)
        Columns.Add(Me.VALUEFICColumn)
        Columns.Add(Me.VALUEQMODEColumn)
        Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Columns.Add(Me.VALUEDBColumn)
        Columns.Add(Me.VALUE1Column)
        ' The marker is set on the column object held in the ReadOnly field. PKEY through VALUEDB
        ' get no marker.
        Me.VALUE1Column.ExtendedProperties("ColFunction") = "COLORCHECKED"
        Columns.Add(Me.VALUE2Column)
        Me.VALUE2Column.ExtendedProperties("ColFunction") = "COLORUNCHECKED"
        Columns.Add(Me.VALUE3Column)
        Me.VALUE3Column.ExtendedProperties("ColFunction") = "COLORUNDEFINED"
        Columns.Add(Me.VALUE4Column)
        Me.VALUE4Column.ExtendedProperties("ColFunction") = "OHNEDATUM"
        Columns.Add(Me.VALUE5Column)
        Me.VALUE5Column.ExtendedProperties("ColFunction") = "RANGBETRTXT"
        Columns.Add(Me.VALUE6Column)
        Me.VALUE6Column.ExtendedProperties("ColFunction") = "MITDATUM"
        Columns.Add(Me.VALUE7Column)
        Me.VALUE7Column.ExtendedProperties("ColFunction") = "MITADRS"
        Columns.Add(Me.VALUE8Column)
        Me.VALUE8Column.ExtendedProperties("ColFunction") = "MITVIELZ"
        Columns.Add(Me.VALUE9Column)
        Me.VALUE9Column.ExtendedProperties("ColFunction") = "AUTOCHECKED"
        Columns.Add(Me.VALUE10Column)
        Me.VALUE10Column.ExtendedProperties("ColFunction") = "AUTOWENNGESETZT"
        Columns.Add(Me.VALUE11Column)
        Me.VALUE11Column.ExtendedProperties("ColFunction") = "AUTOWENNEMPTY"
        Columns.Add(Me.VALUE12Column)
        ' VALUE12 is the last marked column. Each of the twelve markers is a different string, so
        ' a reader of "ColFunction" can tell the columns apart by it.
        Me.VALUE12Column.ExtendedProperties("ColFunction") = "ACTVALUENOTDELETE"

      End Sub


      ' init new row
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Fills PKEY with the row identifier. For rows made by AKTEST16Row.BDMERKID_Row, that
        ' value is then replaced by a GUID.
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Creates a typed BDMERKIDRow and initialises it. The row joins the table only when a caller
      ''' passes it to AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BDMERKIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BDMERKIDRow)
        End Get
      End Property

      ''' <summary>
      ''' Both child tables report Common_Detail, unlike the Standard_Detail of AKTEST16Table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Common_Detail
        End Get
      End Property

#Region "Sub-Classes"
      ' Provide typed Rows Class
      Public Class BDMERKIDRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Typed row for BDMERKIDTable. Each accessor casts _container to BDMERKIDTable, which
        ''' throws InvalidCastException if the container is a different table.
        ''' </summary>
        Public Sub New(table As BDMERKIDTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Holds either the InitRow identifier or, for children created by AKTEST16Row, an
        ''' "N"-format GUID.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Matched against the parent's PKEY by the REFPKEY index in AKTEST16Row.BDMERKID_Row.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return MyBase.Get(Of Integer)(CType(_container, BDMERKIDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(Of Integer)(CType(_container, BDMERKIDTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Escaped with brackets; AKTEST16Row.BDMERKID_DESC reads it, and AKTEST16Row.BDMERKID sets
        ''' it to the key.
        ''' </summary>
        Public Property [VALUE] As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The key that AKTEST16Row.BDMERKID compares and writes.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUEDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE1 to VALUE12 are plain string accessors; their columns carry the ColFunction
        ''' markers set in AddColumns.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUE1Column, value)
          End Set
        End Property
        Public Property VALUE2 As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUE2Column, value)
          End Set
        End Property
        Public Property VALUE3 As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUE3Column, value)
          End Set
        End Property
        Public Property VALUE4 As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUE4Column, value)
          End Set
        End Property
        Public Property VALUE5 As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUE5Column, value)
          End Set
        End Property
        Public Property VALUE6 As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUE6Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUE6Column, value)
          End Set
        End Property
        Public Property VALUE7 As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUE7Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUE7Column, value)
          End Set
        End Property
        Public Property VALUE8 As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUE8Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUE8Column, value)
          End Set
        End Property
        Public Property VALUE9 As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUE9Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUE9Column, value)
          End Set
        End Property
        Public Property VALUE10 As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUE10Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUE10Column, value)
          End Set
        End Property
        Public Property VALUE11 As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUE11Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUE11Column, value)
          End Set
        End Property
        ''' <summary>
        ''' Last numbered accessor, cleared together with the other eleven on a key change.
        ''' </summary>
        Public Property VALUE12 As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKIDTable).VALUE12Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKIDTable).VALUE12Column, value)
          End Set
        End Property


        ' Child-Row(s)Property

      End Class

#End Region

    End Class

    ''' <summary>
    ''' Second child table, named "BDMERKPERSID". Its layout is the same as BDMERKIDTable up to
    ''' VALUE2, and AddColumns sets no ColFunction markers.
    ''' </summary>
    Public Class BDMERKPERSIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ' Table Columns

      Protected Sub New()
        ' Protected constructor for Clone, with no parent table.
        MyBase.New("BDMERKPERSID")

        AddColumns()
        InitClass()
      End Sub

      ' Table Columns
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY is matched against the parent's PKEY by AKTEST16Row.BDMERKPERSID_Row.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB")
      Public ReadOnly VALUE1Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE1")
      Public ReadOnly VALUE2Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE2")

      ''' <summary>
      ''' Public constructor under an AKTEST16Table parent: columns, then InitClass.
      ''' </summary>
      Public Sub New(parentTable As AKTEST16Table)
        MyBase.New("BDMERKPERSID", parentTable)

        ' Columns selber hinzufügen
        AddColumns()

        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BDMERKPERSIDTable)
      End Function
      ''' <summary>
      ''' Adds the ten columns; none of them gets extended properties.
      ''' </summary>
      Protected Sub AddColumns()
        ' Vars
        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.REFPKEYColumn)
        Columns.Add(Me.IDXColumn)
        Columns.Add(Me.VALUEColumn)
        Columns.Add(Me.VALUEFICColumn)
        Columns.Add(Me.VALUEQMODEColumn)
        Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Columns.Add(Me.VALUEDBColumn)
        ' VALUE1 and VALUE2 are the only numbered columns in this table.
        Columns.Add(Me.VALUE1Column)
        Columns.Add(Me.VALUE2Column)

      End Sub


      ' init new row
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Fills PKEY with the row identifier, as the other two tables do.
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BDMERKPERSIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BDMERKPERSIDRow)
        End Get
      End Property

      ''' <summary>
      ''' Common_Detail, like BDMERKIDTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Common_Detail
        End Get
      End Property

#Region "Sub-Classes"
      ' Provide typed Rows Class
      Public Class BDMERKPERSIDRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Typed row for BDMERKPERSIDTable. Each accessor casts _container to BDMERKPERSIDTable.
        ''' </summary>
        Public Sub New(table As BDMERKPERSIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKPERSIDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKPERSIDTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKPERSIDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKPERSIDTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return MyBase.Get(Of Integer)(CType(_container, BDMERKPERSIDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(Of Integer)(CType(_container, BDMERKPERSIDTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Set to the key by AKTEST16Row.BDMERKPERSID and read by BDMERKPERSID_DESC.
        ''' </summary>
        Public Property [VALUE] As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKPERSIDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKPERSIDTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKPERSIDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKPERSIDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKPERSIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKPERSIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKPERSIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKPERSIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Compared and written as the key by AKTEST16Row.BDMERKPERSID.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKPERSIDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKPERSIDTable).VALUEDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE1 and VALUE2 are set to Nothing by AKTEST16Row.BDMERKPERSID when its key changes.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKPERSIDTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKPERSIDTable).VALUE1Column, value)
          End Set
        End Property
        Public Property VALUE2 As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BDMERKPERSIDTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BDMERKPERSIDTable).VALUE2Column, value)
          End Set
        End Property


        ' Child-Row(s)Property

      End Class

#End Region

    End Class

#Region "Row Property"
    Partial Public Class AKTEST16RowView
      Inherits ModelRowView

      ''' <summary>
      ''' Typed row view for AKTEST16View. Every property casts _container to AKTEST16View, takes
      ''' the matching column handle and calls the base Get or Set. The System.ComponentModel
      ''' DisplayName attribute gives each property the label that descriptor-based consumers show,
      ''' here the column name without its table prefix.
      ''' </summary>
      <System.ComponentModel.DisplayName("BDMERKVALUE")>
      Public Property AKTEST16_BDMERKVALUE As System.Nullable(Of Boolean)
        Get
          Return MyBase.Get(Of System.Nullable(Of Boolean))(CType(_container, AKTEST16View).AKTEST16_BDMERKVALUEColumn)
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
          MyBase.Set(Of System.Nullable(Of Boolean))(CType(_container, AKTEST16View).AKTEST16_BDMERKVALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Labelled "BDMERKDT", so the AKTEST16_ prefix of the view column does not appear in the
      ''' display name.
      ''' </summary>
      <System.ComponentModel.DisplayName("BDMERKDT")>
      Public Property AKTEST16_BDMERKDT As Date
        Get
          Return MyBase.Get(Of Date)(CType(_container, AKTEST16View).AKTEST16_BDMERKDTColumn)
        End Get
        Set(ByVal value As Date)
          MyBase.Set(Of Date)(CType(_container, AKTEST16View).AKTEST16_BDMERKDTColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The display name "BDMERKID_DESC" lines this VALUE column up with
      ''' AKTEST16Row.BDMERKID_DESC, which reads the same column.
      ''' </summary>
      <System.ComponentModel.DisplayName("BDMERKID_DESC")>
      Public Property BDMERKID_VALUE As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKID_VALUEFIC")>
      Public Property BDMERKID_VALUEFIC As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKID_VALUEQMODE")>
      Public Property BDMERKID_VALUEQMODE As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKID_VALUEINFOCONDPARAM")>
      Public Property BDMERKID_VALUEINFOCONDPARAM As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The display name "BDMERKID" matches AKTEST16Row.BDMERKID, which reads and writes this
      ''' VALUEDB column.
      ''' </summary>
      <System.ComponentModel.DisplayName("BDMERKID")>
      Public Property BDMERKID_VALUEDB As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The numbered columns keep their full view names as display names, unlike VALUE and
      ''' VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("BDMERKID_VALUE1")>
      Public Property BDMERKID_VALUE1 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE1Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE1Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKID_VALUE2")>
      Public Property BDMERKID_VALUE2 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE2Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE2Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKID_VALUE3")>
      Public Property BDMERKID_VALUE3 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE3Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE3Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKID_VALUE4")>
      Public Property BDMERKID_VALUE4 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE4Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE4Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKID_VALUE5")>
      Public Property BDMERKID_VALUE5 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE5Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE5Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKID_VALUE6")>
      Public Property BDMERKID_VALUE6 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE6Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE6Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKID_VALUE7")>
      Public Property BDMERKID_VALUE7 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE7Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE7Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKID_VALUE8")>
      Public Property BDMERKID_VALUE8 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE8Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE8Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKID_VALUE9")>
      Public Property BDMERKID_VALUE9 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE9Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE9Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKID_VALUE10")>
      Public Property BDMERKID_VALUE10 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE10Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE10Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKID_VALUE11")>
      Public Property BDMERKID_VALUE11 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE11Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE11Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKID_VALUE12")>
      Public Property BDMERKID_VALUE12 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE12Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKID_VALUE12Column, value)
        End Set
      End Property
      ''' <summary>
      ''' Labelled "BDMERKPERSID_DESC" to match AKTEST16Row.BDMERKPERSID_DESC, which reads this
      ''' VALUE column.
      ''' </summary>
      <System.ComponentModel.DisplayName("BDMERKPERSID_DESC")>
      Public Property BDMERKPERSID_VALUE As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKPERSID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKPERSID_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKPERSID_VALUEFIC")>
      Public Property BDMERKPERSID_VALUEFIC As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKPERSID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKPERSID_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKPERSID_VALUEQMODE")>
      Public Property BDMERKPERSID_VALUEQMODE As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKPERSID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKPERSID_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKPERSID_VALUEINFOCONDPARAM")>
      Public Property BDMERKPERSID_VALUEINFOCONDPARAM As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKPERSID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKPERSID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The display name "BDMERKPERSID" matches AKTEST16Row.BDMERKPERSID, the typed key property
      ''' over this VALUEDB column.
      ''' </summary>
      <System.ComponentModel.DisplayName("BDMERKPERSID")>
      Public Property BDMERKPERSID_VALUEDB As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKPERSID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKPERSID_VALUEDBColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BDMERKPERSID_VALUE1")>
      Public Property BDMERKPERSID_VALUE1 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKPERSID_VALUE1Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKPERSID_VALUE1Column, value)
        End Set
      End Property
      ''' <summary>
      ''' Last row view property, paired with the last handle and the last column added in
      ''' CreateColumns.
      ''' </summary>
      <System.ComponentModel.DisplayName("BDMERKPERSID_VALUE2")>
      Public Property BDMERKPERSID_VALUE2 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, AKTEST16View).BDMERKPERSID_VALUE2Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, AKTEST16View).BDMERKPERSID_VALUE2Column, value)
        End Set
      End Property


    End Class
#End Region
#End Region

  End Class

End Namespace
