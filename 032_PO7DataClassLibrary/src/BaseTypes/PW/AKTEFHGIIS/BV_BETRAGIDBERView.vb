' Builds a flat, column-based view over one wrapper table and its three child tables, together
' with the typed tables and rows behind that view. BV_BETRAGIDBERTable is built under a P5AKTE
' table. It creates BETRAGIDBERTable, BETRAGWSLIDBERTable and BETRAGDATIDBERTable as named
' children, and it relates its own PKEY to each child's REFPKEY. BV_BETRAGIDBERView looks those
' children up by name and exposes their columns under prefixed names, and BV_BETRAGIDBERRowView
' reads and writes through those columns. The wrapper row offers a second path: per child, it
' finds the linked child row, creating it on first read if none exists, and keeps that row's
' VALUEDB and VALUE in step when a new value is set.
Imports System.ComponentModel

Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Common
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTEFHGIIS

Partial Public Class BV_BETRAGIDBERView

  Inherits ObroFen.Data.Specialized.ModelView
 
  ''' <summary>
  ''' Column fields for the BETRAGIDBER child's ID group. Each one wraps the matching column of
  ''' BETRAGIDBERTable. They are assigned only in CreateColumns, so each stays Nothing, and so does
  ''' its public property, until that method has run.
  ''' </summary>
  Protected _BETRAGIDBER_IDColumn As ModelColumn(Of String, String)
  Protected _BETRAGIDBER_IDFICColumn As ModelColumn(Of String, String)
  Protected _BETRAGIDBER_IDQMODEColumn As ModelColumn(Of String, String)
  Protected _BETRAGIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _BETRAGIDBER_IDDBColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' VALUE group of the same child. The row view labels the VALUE property as BETRAGIDBER_DESC and
  ''' the VALUEDB property as plain BETRAGIDBER, mirroring the wrapper row's BETRAG_DESC and BETRAG
  ''' pair.
  ''' </summary>
  Protected _BETRAGIDBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _BETRAGIDBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _BETRAGIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _BETRAGIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _BETRAGIDBER_VALUEDBColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' Same five ID-group fields for the BETRAGWSLIDBER child. They are filled from t1 in
  ''' CreateColumns.
  ''' </summary>
  Protected _BETRAGWSLIDBER_IDColumn As ModelColumn(Of String, String)
  Protected _BETRAGWSLIDBER_IDFICColumn As ModelColumn(Of String, String)
  Protected _BETRAGWSLIDBER_IDQMODEColumn As ModelColumn(Of String, String)
  Protected _BETRAGWSLIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _BETRAGWSLIDBER_IDDBColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' VALUE group of BETRAGWSLIDBER. These fields are read by the row view's BETRAGWSLIDBER_VALUE*
  ''' properties.
  ''' </summary>
  Protected _BETRAGWSLIDBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _BETRAGWSLIDBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _BETRAGWSLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _BETRAGWSLIDBER_VALUEDBColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' ID group for the BETRAGDATIDBER child, filled from t2 in CreateColumns.
  ''' </summary>
  Protected _BETRAGDATIDBER_IDColumn As ModelColumn(Of String, String)
  Protected _BETRAGDATIDBER_IDFICColumn As ModelColumn(Of String, String)
  Protected _BETRAGDATIDBER_IDQMODEColumn As ModelColumn(Of String, String)
  Protected _BETRAGDATIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _BETRAGDATIDBER_IDDBColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' VALUE group of BETRAGDATIDBER, the last of the thirty view columns.
  ''' </summary>
  Protected _BETRAGDATIDBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _BETRAGDATIDBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _BETRAGDATIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _BETRAGDATIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _BETRAGDATIDBER_VALUEDBColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' Builds the view over a whole wrapper table, with no parent row. CreateView takes this path
  ''' when parentRow is Nothing. Every constructor passes the same view name to the base.
  ''' </summary>
  Public Sub New(mt As BV_BETRAGIDBERTable)
    MyBase.New("P5AKTE_BV_BETRAGIDBER", mt)
  End Sub
  ''' <summary>
  ''' The next constructors match, one for one, the four row types that CreateView tests for: a
  ''' P5AKTE row view, a P5AKTE row, a wrapper row view and a wrapper row. Each passes the row and
  ''' relation to the base view unchanged.
  ''' </summary>
  Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
    MyBase.New("P5AKTE_BV_BETRAGIDBER", parentRow, relation)
  End Sub
  Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
    MyBase.New("P5AKTE_BV_BETRAGIDBER", parentRow, relation)
  End Sub
  ''' <summary>
  ''' A wrapper row can itself serve as the parent. This matches the two wrapper-row branches in
  ''' CreateView.
  ''' </summary>
  Public Sub New(parentRow As BV_BETRAGIDBERRowView, relation As ModelRelation)
    MyBase.New("P5AKTE_BV_BETRAGIDBER", parentRow, relation)
  End Sub
  Public Sub New(parentRow As BV_BETRAGIDBERTable.BV_BETRAGIDBERRow, relation As ModelRelation)
    MyBase.New("P5AKTE_BV_BETRAGIDBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Builds the thirty view columns, ten from each of the three child tables held in _tables. Each
  ''' view column is named after the child table, an underscore and the child column, so t0.IDColumn
  ''' becomes BETRAGIDBER_ID and t2.VALUEDBColumn becomes BETRAGDATIDBER_VALUEDB. The prefix is
  ''' needed because all three children use identical column names. A field must be both assigned
  ''' and passed to Columns.Add; a field that is only assigned is returned by its property but is
  ''' not part of the view's column set.
  ''' </summary>
  Protected Overrides Sub CreateColumns()

    ' The keys must equal the names the child tables give their base constructors. DirectCast
    ' throws InvalidCastException if the stored table has another type. If the lookup yields
    ' Nothing, the cast succeeds and the first access to a column of t0, t1 or t2 throws a
    ' NullReferenceException.
    Dim t0 As BETRAGIDBERTable = DirectCast(_tables.Value("BETRAGIDBER"), BETRAGIDBERTable)
    Dim t1 As BETRAGWSLIDBERTable = DirectCast(_tables.Value("BETRAGWSLIDBER"), BETRAGWSLIDBERTable)
    Dim t2 As BETRAGDATIDBERTable = DirectCast(_tables.Value("BETRAGDATIDBER"), BETRAGDATIDBERTable)

    ' BETRAGIDBER block: five ID-group columns followed by five VALUE-group columns, in the same
    ' order as the fields. The child's PKEY, REFPKEY and IDX columns are not projected into the
    ' view.
    _BETRAGIDBER_IDColumn = New ModelColumn(Of String, String)("BETRAGIDBER_ID", t0.IDColumn)
    Columns.Add(_BETRAGIDBER_IDColumn)
    _BETRAGIDBER_IDFICColumn = New ModelColumn(Of String, String)("BETRAGIDBER_IDFIC", t0.IDFICColumn)
    Columns.Add(_BETRAGIDBER_IDFICColumn)
    _BETRAGIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BETRAGIDBER_IDQMODE", t0.IDQMODEColumn)
    Columns.Add(_BETRAGIDBER_IDQMODEColumn)
    _BETRAGIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGIDBER_IDINFOCONDPARAM", t0.IDINFOCONDPARAMColumn)
    Columns.Add(_BETRAGIDBER_IDINFOCONDPARAMColumn)
    _BETRAGIDBER_IDDBColumn = New ModelColumn(Of String, String)("BETRAGIDBER_IDDB", t0.IDDBColumn)
    Columns.Add(_BETRAGIDBER_IDDBColumn)

    ' VALUE and VALUEDB are the pair the wrapper row's BETRAG setter writes together. Here they
    ' are two independent view columns, and nothing in this class links them.
    _BETRAGIDBER_VALUEColumn = New ModelColumn(Of String, String)("BETRAGIDBER_VALUE", t0.VALUEColumn)
    Columns.Add(_BETRAGIDBER_VALUEColumn)
    _BETRAGIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BETRAGIDBER_VALUEFIC", t0.VALUEFICColumn)
    Columns.Add(_BETRAGIDBER_VALUEFICColumn)
    _BETRAGIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BETRAGIDBER_VALUEQMODE", t0.VALUEQMODEColumn)
    Columns.Add(_BETRAGIDBER_VALUEQMODEColumn)
    _BETRAGIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGIDBER_VALUEINFOCONDPARAM", t0.VALUEINFOCONDPARAMColumn)
    Columns.Add(_BETRAGIDBER_VALUEINFOCONDPARAMColumn)
    _BETRAGIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BETRAGIDBER_VALUEDB", t0.VALUEDBColumn)
    Columns.Add(_BETRAGIDBER_VALUEDBColumn)

    ' The same ten columns for BETRAGWSLIDBER, taken from t1. Without the BETRAGWSLIDBER_ prefix,
    ' these names would clash with t0's identically named columns.
    _BETRAGWSLIDBER_IDColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_ID", t1.IDColumn)
    Columns.Add(_BETRAGWSLIDBER_IDColumn)
    _BETRAGWSLIDBER_IDFICColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_IDFIC", t1.IDFICColumn)
    Columns.Add(_BETRAGWSLIDBER_IDFICColumn)
    _BETRAGWSLIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_IDQMODE", t1.IDQMODEColumn)
    Columns.Add(_BETRAGWSLIDBER_IDQMODEColumn)
    _BETRAGWSLIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_IDINFOCONDPARAM", t1.IDINFOCONDPARAMColumn)
    Columns.Add(_BETRAGWSLIDBER_IDINFOCONDPARAMColumn)
    _BETRAGWSLIDBER_IDDBColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_IDDB", t1.IDDBColumn)
    Columns.Add(_BETRAGWSLIDBER_IDDBColumn)

    ' Second half of the t1 block. BETRAGWSLIDBER_VALUEDB is the column the row view labels as
    ' BETRAGWSLIDBER.
    _BETRAGWSLIDBER_VALUEColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUE", t1.VALUEColumn)
    Columns.Add(_BETRAGWSLIDBER_VALUEColumn)
    _BETRAGWSLIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUEFIC", t1.VALUEFICColumn)
    Columns.Add(_BETRAGWSLIDBER_VALUEFICColumn)
    _BETRAGWSLIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUEQMODE", t1.VALUEQMODEColumn)
    Columns.Add(_BETRAGWSLIDBER_VALUEQMODEColumn)
    _BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUEINFOCONDPARAM", t1.VALUEINFOCONDPARAMColumn)
    Columns.Add(_BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn)
    _BETRAGWSLIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUEDB", t1.VALUEDBColumn)
    Columns.Add(_BETRAGWSLIDBER_VALUEDBColumn)

    ' BETRAGDATIDBER block from t2, which closes the list. Adding another child column to the view
    ' takes four matching pieces: a field, an assignment with Columns.Add here, a read-only
    ' property, and a row-view property that reads it.
    _BETRAGDATIDBER_IDColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_ID", t2.IDColumn)
    Columns.Add(_BETRAGDATIDBER_IDColumn)
    _BETRAGDATIDBER_IDFICColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_IDFIC", t2.IDFICColumn)
    Columns.Add(_BETRAGDATIDBER_IDFICColumn)
    _BETRAGDATIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_IDQMODE", t2.IDQMODEColumn)
    Columns.Add(_BETRAGDATIDBER_IDQMODEColumn)
    _BETRAGDATIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_IDINFOCONDPARAM", t2.IDINFOCONDPARAMColumn)
    Columns.Add(_BETRAGDATIDBER_IDINFOCONDPARAMColumn)
    _BETRAGDATIDBER_IDDBColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_IDDB", t2.IDDBColumn)
    Columns.Add(_BETRAGDATIDBER_IDDBColumn)

    ' Last five columns. After this line the view holds 3 × 10 = 30 columns, in BETRAGIDBER,
    ' BETRAGWSLIDBER, BETRAGDATIDBER order.
    _BETRAGDATIDBER_VALUEColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_VALUE", t2.VALUEColumn)
    Columns.Add(_BETRAGDATIDBER_VALUEColumn)
    _BETRAGDATIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_VALUEFIC", t2.VALUEFICColumn)
    Columns.Add(_BETRAGDATIDBER_VALUEFICColumn)
    _BETRAGDATIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_VALUEQMODE", t2.VALUEQMODEColumn)
    Columns.Add(_BETRAGDATIDBER_VALUEQMODEColumn)
    _BETRAGDATIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn)
    Columns.Add(_BETRAGDATIDBER_VALUEINFOCONDPARAMColumn)
    _BETRAGDATIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_VALUEDB", t2.VALUEDBColumn)
    Columns.Add(_BETRAGDATIDBER_VALUEDBColumn)

  End Sub

  ''' <summary>
  ''' Read-only accessors for the view columns. BV_BETRAGIDBERRowView reaches every column through
  ''' these accessors, so renaming one also means changing the matching row-view property.
  ''' </summary>
  Public ReadOnly Property BETRAGIDBER_IDColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGIDBER_IDColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGIDBER_IDFICColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGIDBER_IDFICColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGIDBER_IDQMODEColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGIDBER_IDINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGIDBER_IDDBColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGIDBER_IDDBColumn
    End Get
  End Property

  ''' <summary>
  ''' VALUE-group accessors for BETRAGIDBER. Like all the others, they return the field as assigned
  ''' in CreateColumns.
  ''' </summary>
  Public ReadOnly Property BETRAGIDBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGIDBER_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGIDBER_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGIDBER_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGIDBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGIDBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Accessors for the BETRAGWSLIDBER ID group, used by the row view's BETRAGWSLIDBER_ID*
  ''' properties.
  ''' </summary>
  Public ReadOnly Property BETRAGWSLIDBER_IDColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGWSLIDBER_IDColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGWSLIDBER_IDFICColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGWSLIDBER_IDFICColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGWSLIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGWSLIDBER_IDQMODEColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGWSLIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGWSLIDBER_IDINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGWSLIDBER_IDDBColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGWSLIDBER_IDDBColumn
    End Get
  End Property

  ''' <summary>
  ''' BETRAGWSLIDBER VALUE-group accessors.
  ''' </summary>
  Public ReadOnly Property BETRAGWSLIDBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGWSLIDBER_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGWSLIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGWSLIDBER_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGWSLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGWSLIDBER_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGWSLIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGWSLIDBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Accessors for the BETRAGDATIDBER ID group.
  ''' </summary>
  Public ReadOnly Property BETRAGDATIDBER_IDColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGDATIDBER_IDColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGDATIDBER_IDFICColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGDATIDBER_IDFICColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGDATIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGDATIDBER_IDQMODEColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGDATIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGDATIDBER_IDINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGDATIDBER_IDDBColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGDATIDBER_IDDBColumn
    End Get
  End Property

  ''' <summary>
  ''' BETRAGDATIDBER VALUE-group accessors, the last column accessors of the view.
  ''' </summary>
  Public ReadOnly Property BETRAGDATIDBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGDATIDBER_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGDATIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGDATIDBER_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGDATIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGDATIDBER_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGDATIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGDATIDBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property BETRAGDATIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _BETRAGDATIDBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Wraps a base row in the typed row view. The cast requires innerRow to be a BV_BETRAGIDBERRow;
  ''' any other row type throws InvalidCastException here.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return New BV_BETRAGIDBERRowView(Me, DirectCast(innerRow, BV_BETRAGIDBERTable.BV_BETRAGIDBERRow))
  End Function
  ''' <summary>
  ''' Names the same type that NewRow creates, so the two must be changed together.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(BV_BETRAGIDBERRowView)
    End Get
  End Property


#Region "Table Definitions"


  ''' <summary>
  ''' Wrapper table of kind dbkView. It holds only IDX, PKEY and REFPKEY itself; its values live in
  ''' three child tables. Each child is joined by its REFPKEY to this table's PKEY, and the typed
  ''' row reaches each child through a find-or-create accessor.
  ''' </summary>
  Public Class BV_BETRAGIDBERTable

    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Public read-only fields, each assigned once in a constructor. PKEY is the key column, and
    ''' its value is what linked child rows store in REFPKEY.
    ''' </summary>
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

    ''' <summary>
    ''' Parameterless form used by Clone. It creates and adds the same three columns, but it creates
    ''' no child tables and no relations.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BV_BETRAGIDBER")

      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

      PKEYColumn = New ModelColumn(Of String)("PKEY")
      ' PKEY is the column marked as key here. InitRow writes each new row's RowIdentifier into
      ' PrimaryKeyColumn.
      PKEYColumn.IsPKey = True

      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

      ' AddColumns adds the fields by reference, so it must run after all three are assigned.
      ' InitClass comes last.
      Me.AddColumns()
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Constructor used under a P5AKTE table. Order matters here: the columns are added first, then
    ''' the child tables are created, and only then are the relations made. Each CreateRelation call
    ''' finds the child's REFPKEY column through Me.Column by table name, which requires the child
    ''' to exist already.
    ''' </summary>
    Public Sub New(parentTable As P5AKTEView.P5AKTETable)
      MyBase.New("BV_BETRAGIDBER", parentTable)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

      PKEYColumn = New ModelColumn(Of String)("PKEY")
      PKEYColumn.IsPKey = True
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

      Me.AddColumns()



      ' Must stay before the CreateRelation calls below, for the reason given above.
      Me.CreateChildTables()

      ' One relation per child, each from this table's PKEY to that child's REFPKEY. The table
      ' names used here must match the child constructors' names, the _tables keys in the view and
      ' the names passed to GetSafeChildTableProperties in the row.
      Me.CreateRelation("BV_BETRAGIDBER_BETRAGIDBER", Me.Columns.Column("PKEY"), Me.Column("BETRAGIDBER", "REFPKEY"), True)
      Me.CreateRelation("BV_BETRAGIDBER_BETRAGWSLIDBER", Me.Columns.Column("PKEY"), Me.Column("BETRAGWSLIDBER", "REFPKEY"), True)
      Me.CreateRelation("BV_BETRAGIDBER_BETRAGDATIDBER", Me.Columns.Column("PKEY"), Me.Column("BETRAGDATIDBER", "REFPKEY"), True)

      Me.InitClass()
    End Sub
    ''' <summary>
    ''' Builds a new wrapper through the protected constructor and copies Expressions and
    ''' ExtendedProperties onto it. This method creates no rows and no child tables for the clone.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim t0 As BV_BETRAGIDBERTable = New BV_BETRAGIDBERTable()
      Me.Expressions.CopyTo(t0.Expressions)
      Me.ExtendedProperties.CopyTo(t0.ExtendedProperties)
      Return t0
    End Function


    ''' <summary>
    ''' Adds the columns in the order IDX, PKEY, REFPKEY. Both constructors call it once, after the
    ''' fields are assigned.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(IDXColumn)
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
    End Sub

    ''' <summary>
    ''' Overridable, so a subclass can supply other child tables; the relation and lookup code
    ''' expects the same three names. Each child constructor receives Me as its parent. The locals
    ''' are not used afterwards, and later code reaches the children only by name.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim t0 As BETRAGIDBERTable
      Dim t1 As BETRAGWSLIDBERTable
      Dim t2 As BETRAGDATIDBERTable


      t0 = New BETRAGIDBERTable(Me)
      t1 = New BETRAGWSLIDBERTable(Me)
      t2 = New BETRAGDATIDBERTable(Me)

    End Sub

#Region "Create MView"

    ''' <summary>
    ''' Chooses the view constructor from the runtime type of parentRow. Nothing gives a view over
    ''' this table, each of the four known row kinds gives a view tied to that row and
    ''' parentRelation, and any other type falls through to the base CreateView. For example, a
    ''' P5AKTERow parent fails the Nothing and P5AKTERowView tests, matches the third test, and
    ''' produces a BV_BETRAGIDBERView.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
      Dim result As ObroFen.Data.ModelView

      If parentRow Is Nothing Then
        result = New BV_BETRAGIDBERView(Me)
      ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
        result = New BV_BETRAGIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
      ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
        result = New BV_BETRAGIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
      ElseIf TypeOf parentRow Is BV_BETRAGIDBERRowView Then
        result = New BV_BETRAGIDBERView(DirectCast(parentRow, BV_BETRAGIDBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is BV_BETRAGIDBERTable.BV_BETRAGIDBERRow Then
        result = New BV_BETRAGIDBERView(DirectCast(parentRow, BV_BETRAGIDBERTable.BV_BETRAGIDBERRow), parentRelation)
      Else
        result = MyBase.CreateView(parentRelation, parentRow)
      End If

      Return result
    End Function

#End Region

    ''' <summary>
    ''' Sets the key cell to the row's RowIdentifier, so every row from NewRow starts with a key
    ''' value.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier

      Return result
    End Function
    ''' <summary>
    ''' Creates a row and runs InitRow on it but does not add it to the table. The child accessors
    ''' in the row show the separate AddRow step.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New BV_BETRAGIDBERRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BV_BETRAGIDBERRow)
      End Get
    End Property
    ''' <summary>
    ''' Reports this wrapper as a view kind, while its three children report dbkTable.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.dbkView
      End Get
    End Property


    ''' <summary>
    ''' Typed wrapper row. Besides IDX, PKEY and REFPKEY, it offers three things per child: an
    ''' accessor for the one linked child row, a value property read from that row's VALUEDB, and a
    ''' _DESC property read from its VALUE.
    ''' </summary>
    Public Class BV_BETRAGIDBERRow

      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As BV_BETRAGIDBERTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Every column accessor fetches its column through _container. The row must therefore belong
      ''' to a BV_BETRAGIDBERTable, or the DirectCast throws.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, BV_BETRAGIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, BV_BETRAGIDBERTable).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The child accessors look up children by this value. What they return, or create, therefore
      ''' depends on PKEY at the moment of each call.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, BV_BETRAGIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BV_BETRAGIDBERTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, BV_BETRAGIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BV_BETRAGIDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Returns the BETRAGIDBER child row whose REFPKEY equals this row's PKEY, found through an
      ''' index on REFPKEY. When several rows match, only the first in the collection is returned.
      ''' When none match, a new child is made, given a fresh key and this PKEY as REFPKEY, and
      ''' added to the child table, so even a plain read can add a row.
      ''' </summary>
      Public ReadOnly Property BETRAGIDBER_Row As BETRAGIDBERTable.BETRAGIDBERRow
        Get
          Dim parenttable As BETRAGIDBERTable

          ' Despite its name, parenttable holds the BETRAGIDBER child table, found by name from
          ' this row.
          parenttable = DirectCast(GetSafeChildTableProperties("BETRAGIDBER"), BETRAGIDBERTable)

          ' GetIndex on REFPKEY followed by Rows(Me.PKEY) yields the matching child rows. The
          ' count check below then decides between reusing a row and creating one.
          Dim chrows As ModelRowCollection = parenttable.IndexContainer.GetIndex({parenttable.REFPKEYColumn}).Rows(Me.PKEY)
          Dim result As BETRAGIDBERTable.BETRAGIDBERRow

          If chrows.Count <> 0 Then
            result = DirectCast(chrows(0), BETRAGIDBERTable.BETRAGIDBERRow)
          Else
            result = DirectCast(parenttable.NewRow(), BETRAGIDBERTable.BETRAGIDBERRow)
            ' NewRow has already set PKEY to the RowIdentifier through InitRow. This line replaces
            ' it with a new GUID in N format: 32 hexadecimal digits without hyphens.
            result.PKEY = System.Guid.NewGuid().ToString("N")
            ' The child is linked before AddRow, so it enters the table already pointing at this
            ' row, and the next REFPKEY lookup can return it instead of making another.
            result.REFPKEY = Me.PKEY
            parenttable.AddRow(result)
          End If

          Return result
        End Get
      End Property
      ''' <summary>
      ''' Reads VALUEDB of the linked child. Through BETRAGIDBER_Row, this first access creates the
      ''' child if it is missing.
      ''' </summary>
      Public Property BETRAG() As String
        Get
          Return BETRAGIDBER_Row.VALUEDB
        End Get
        Set(value As String)
          ' Fetches the child once and reuses it for both writes. The writes happen only when
          ' Compare.String reports VALUEDB and the new value as different, and then VALUE receives
          ' the same string. Example: with VALUEDB "10" and VALUE "ten", setting "10" changes
          ' nothing and BETRAG_DESC stays "ten"; setting "11" makes both fields "11".
          Dim row = BETRAGIDBER_Row
          If Not CommonFunctions.Compare.[String](row.VALUEDB, value) Then
            row.VALUEDB = value
            row.VALUE = value
          End If
          ' Clears only the local reference; the child row stays in its table.
          row = Nothing
        End Set
      End Property
      ''' <summary>
      ''' Returns VALUE from the same child, which can also create that child. It differs from
      ''' BETRAG whenever VALUE was written directly on the child row.
      ''' </summary>
      Public ReadOnly Property BETRAG_DESC() As String
        Get
          Return BETRAGIDBER_Row.VALUE
        End Get
      End Property
      ''' <summary>
      ''' Same find-or-create logic as BETRAGIDBER_Row, run against the BETRAGWSLIDBER child. Each
      ''' accessor uses its own table and index, so the three children are looked up and created
      ''' independently.
      ''' </summary>
      Public ReadOnly Property BETRAGWSLIDBER_Row As BETRAGWSLIDBERTable.BETRAGWSLIDBERRow
        Get
          Dim parenttable As BETRAGWSLIDBERTable

          parenttable = DirectCast(GetSafeChildTableProperties("BETRAGWSLIDBER"), BETRAGWSLIDBERTable)

          Dim chrows As ModelRowCollection = parenttable.IndexContainer.GetIndex({parenttable.REFPKEYColumn}).Rows(Me.PKEY)
          Dim result As BETRAGWSLIDBERTable.BETRAGWSLIDBERRow

          If chrows.Count <> 0 Then
            result = DirectCast(chrows(0), BETRAGWSLIDBERTable.BETRAGWSLIDBERRow)
          Else
            result = DirectCast(parenttable.NewRow(), BETRAGWSLIDBERTable.BETRAGWSLIDBERRow)
            result.PKEY = System.Guid.NewGuid().ToString("N")
            result.REFPKEY = Me.PKEY
            parenttable.AddRow(result)
          End If

          Return result
        End Get
      End Property
      ''' <summary>
      ''' Reads and writes like BETRAG, but on the BETRAGWSLIDBER child. VALUE changes only when
      ''' VALUEDB actually changes.
      ''' </summary>
      Public Property BETRAGWSL() As String
        Get
          Return BETRAGWSLIDBER_Row.VALUEDB
        End Get
        Set(value As String)
          ' Same comparison guard as in BETRAG: equal strings leave both VALUEDB and VALUE
          ' untouched.
          Dim row = BETRAGWSLIDBER_Row
          If Not CommonFunctions.Compare.[String](row.VALUEDB, value) Then
            row.VALUEDB = value
            row.VALUE = value
          End If
          row = Nothing
        End Set
      End Property
      ''' <summary>
      ''' VALUE of the BETRAGWSLIDBER child. Reading it can create that child, just as BETRAGWSL
      ''' can.
      ''' </summary>
      Public ReadOnly Property BETRAGWSL_DESC() As String
        Get
          Return BETRAGWSLIDBER_Row.VALUE
        End Get
      End Property
      ''' <summary>
      ''' Third find-or-create accessor. Reading all three value properties on a fresh wrapper row
      ''' with no children therefore adds one row to each of the three child tables.
      ''' </summary>
      Public ReadOnly Property BETRAGDATIDBER_Row As BETRAGDATIDBERTable.BETRAGDATIDBERRow
        Get
          Dim parenttable As BETRAGDATIDBERTable

          parenttable = DirectCast(GetSafeChildTableProperties("BETRAGDATIDBER"), BETRAGDATIDBERTable)

          Dim chrows As ModelRowCollection = parenttable.IndexContainer.GetIndex({parenttable.REFPKEYColumn}).Rows(Me.PKEY)
          Dim result As BETRAGDATIDBERTable.BETRAGDATIDBERRow

          If chrows.Count <> 0 Then
            result = DirectCast(chrows(0), BETRAGDATIDBERTable.BETRAGDATIDBERRow)
          Else
            result = DirectCast(parenttable.NewRow(), BETRAGDATIDBERTable.BETRAGDATIDBERRow)
            result.PKEY = System.Guid.NewGuid().ToString("N")
            result.REFPKEY = Me.PKEY
            parenttable.AddRow(result)
          End If

          Return result
        End Get
      End Property
      ''' <summary>
      ''' Value property for the BETRAGDATIDBER child, with the same read-through and conditional
      ''' double write as BETRAG.
      ''' </summary>
      Public Property BETRAGDAT() As String
        Get
          Return BETRAGDATIDBER_Row.VALUEDB
        End Get
        Set(value As String)
          ' The child is fetched once here, so both writes land on the same row even if another
          ' matching child is added later.
          Dim row = BETRAGDATIDBER_Row
          If Not CommonFunctions.Compare.[String](row.VALUEDB, value) Then
            row.VALUEDB = value
            row.VALUE = value
          End If
          row = Nothing
        End Set
      End Property
      ''' <summary>
      ''' VALUE of the BETRAGDATIDBER child, as set by BETRAGDAT or written on the child row itself.
      ''' </summary>
      Public ReadOnly Property BETRAGDAT_DESC() As String
        Get
          Return BETRAGDATIDBER_Row.VALUE
        End Get
      End Property


    End Class

  End Class

  ''' <summary>
  ''' Child table of kind dbkTable. It has PKEY as its key, REFPKEY linking to the wrapper's PKEY,
  ''' IDX, and five ID-group and five VALUE-group string columns. The two child tables below have
  ''' the same thirteen columns and differ only in their table name.
  ''' </summary>
  Public Class BETRAGIDBERTable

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
    ''' Parameterless form used by Clone. It builds the same thirteen columns but is not attached to
    ''' a wrapper table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BETRAGIDBER")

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

      Me.AddColumns()
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Called from the wrapper's CreateChildTables. The name BETRAGIDBER passed to the base must
    ''' match the name lookups in the wrapper, its row and the view.
    ''' </summary>
    Public Sub New(parentTable As BV_BETRAGIDBERTable)
      MyBase.New("BETRAGIDBER", parentTable)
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

      ' Both constructors must assign all thirteen fields before AddColumns adds them by
      ' reference.
      Me.AddColumns()
      Me.InitClass()
    End Sub
    ''' <summary>
    ''' Copies Expressions and ExtendedProperties onto a table built by the parameterless
    ''' constructor. No rows are copied in this method.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim t0 As BETRAGIDBERTable = New BETRAGIDBERTable()
      Me.Expressions.CopyTo(t0.Expressions)
      Me.ExtendedProperties.CopyTo(t0.ExtendedProperties)
      Return t0
    End Function


    ''' <summary>
    ''' Fixed order: PKEY, REFPKEY, IDX, then the ID group and the VALUE group.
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
    ''' New rows take their key from RowIdentifier here. When the wrapper row creates a child, it
    ''' then overwrites that key with a GUID.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier

      Return result
    End Function
    ''' <summary>
    ''' Returns an initialised but unattached row. The wrapper's BETRAGIDBER_Row sets PKEY and
    ''' REFPKEY before adding it.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New BETRAGIDBERRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BETRAGIDBERRow)
      End Get
    End Property
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.dbkTable
      End Get
    End Property

    ''' <summary>
    ''' Typed BETRAGIDBER row. Each property reads or writes one column through the owning table's
    ''' field, so the row must belong to a BETRAGIDBERTable.
    ''' </summary>
    Public Class BETRAGIDBERRow

      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As BETRAGIDBERTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' REFPKEY holds the owning wrapper row's PKEY; together, PKEY and REFPKEY make the link that
      ''' the wrapper's index lookup uses.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGIDBERTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGIDBERTable).REFPKEYColumn, value)
        End Set
      End Property


      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, BETRAGIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, BETRAGIDBERTable).IDXColumn, value)
        End Set
      End Property


      Public Property ID As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGIDBERTable).IDColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGIDBERTable).IDColumn, value)
        End Set
      End Property
      Public Property IDFIC As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGIDBERTable).IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGIDBERTable).IDFICColumn, value)
        End Set
      End Property
      Public Property IDQMODE As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGIDBERTable).IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGIDBERTable).IDQMODEColumn, value)
        End Set
      End Property
      Public Property IDINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property IDDB As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGIDBERTable).IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGIDBERTable).IDDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUE is what the wrapper row shows as BETRAG_DESC. The BETRAG setter writes this column
      ''' together with VALUEDB.
      ''' </summary>
      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGIDBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGIDBERTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGIDBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGIDBERTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGIDBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB is what the wrapper's BETRAG reads, and it is the value the setter compares before
      ''' writing anything.
      ''' </summary>
      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGIDBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGIDBERTable).VALUEDBColumn, value)
        End Set
      End Property


    End Class

  End Class

  ''' <summary>
  ''' Second child table, with the same thirteen columns as BETRAGIDBERTable. The wrapper row
  ''' reaches it through BETRAGWSLIDBER_Row and BETRAGWSL.
  ''' </summary>
  Public Class BETRAGWSLIDBERTable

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
    ''' Parameterless form used by Clone. It builds the columns but has no wrapper parent.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BETRAGWSLIDBER")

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

      Me.AddColumns()
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Created from CreateChildTables under the name BETRAGWSLIDBER, which is the name the
    ''' relation, the view's _tables lookup and the row accessor all use.
    ''' </summary>
    Public Sub New(parentTable As BV_BETRAGIDBERTable)
      MyBase.New("BETRAGWSLIDBER", parentTable)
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

      Me.AddColumns()
      Me.InitClass()
    End Sub
    ''' <summary>
    ''' Clone carries over Expressions and ExtendedProperties onto a new unattached instance.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim t0 As BETRAGWSLIDBERTable = New BETRAGWSLIDBERTable()
      Me.Expressions.CopyTo(t0.Expressions)
      Me.ExtendedProperties.CopyTo(t0.ExtendedProperties)
      Return t0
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
    ''' Same key rule as the other tables: the key starts as the RowIdentifier, and the wrapper row
    ''' replaces it with a GUID when it creates the child.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier

      Return result
    End Function
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New BETRAGWSLIDBERRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BETRAGWSLIDBERRow)
      End Get
    End Property
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.dbkTable
      End Get
    End Property

    ''' <summary>
    ''' Typed BETRAGWSLIDBER row. Its accessors cast _container to BETRAGWSLIDBERTable, so the row
    ''' must belong to a BETRAGWSLIDBERTable.
    ''' </summary>
    Public Class BETRAGWSLIDBERRow

      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As BETRAGWSLIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGWSLIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGWSLIDBERTable).PKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Set by the wrapper row to its own PKEY when it creates this child.
      ''' </summary>
      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGWSLIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGWSLIDBERTable).REFPKEYColumn, value)
        End Set
      End Property


      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, BETRAGWSLIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, BETRAGWSLIDBERTable).IDXColumn, value)
        End Set
      End Property


      Public Property ID As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGWSLIDBERTable).IDColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGWSLIDBERTable).IDColumn, value)
        End Set
      End Property
      Public Property IDFIC As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGWSLIDBERTable).IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGWSLIDBERTable).IDFICColumn, value)
        End Set
      End Property
      Public Property IDQMODE As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGWSLIDBERTable).IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGWSLIDBERTable).IDQMODEColumn, value)
        End Set
      End Property
      Public Property IDINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGWSLIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGWSLIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property IDDB As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGWSLIDBERTable).IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGWSLIDBERTable).IDDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown on the wrapper row as BETRAGWSL_DESC and written by the BETRAGWSL setter only when
      ''' VALUEDB changes.
      ''' </summary>
      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGWSLIDBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGWSLIDBERTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGWSLIDBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGWSLIDBERTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGWSLIDBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGWSLIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGWSLIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGWSLIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Read by BETRAGWSL and compared by its setter before any write.
      ''' </summary>
      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGWSLIDBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGWSLIDBERTable).VALUEDBColumn, value)
        End Set
      End Property


    End Class

  End Class

  ''' <summary>
  ''' Third child table, again with the thirteen shared columns. The wrapper row reaches it through
  ''' BETRAGDATIDBER_Row and BETRAGDAT.
  ''' </summary>
  Public Class BETRAGDATIDBERTable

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
    ''' Parameterless form used by Clone.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BETRAGDATIDBER")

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

      Me.AddColumns()
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Registered under the name BETRAGDATIDBER, which must match the wrapper's relation and lookup
    ''' names.
    ''' </summary>
    Public Sub New(parentTable As BV_BETRAGIDBERTable)
      MyBase.New("BETRAGDATIDBER", parentTable)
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

      Me.AddColumns()
      Me.InitClass()
    End Sub
    ''' <summary>
    ''' Copies Expressions and ExtendedProperties onto a new table that is not attached to a
    ''' wrapper.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim t0 As BETRAGDATIDBERTable = New BETRAGDATIDBERTable()
      Me.Expressions.CopyTo(t0.Expressions)
      Me.ExtendedProperties.CopyTo(t0.ExtendedProperties)
      Return t0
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
    ''' The key starts as the RowIdentifier here. The wrapper row overwrites it with a GUID when it
    ''' creates a BETRAGDATIDBER child.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier

      Return result
    End Function
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New BETRAGDATIDBERRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BETRAGDATIDBERRow)
      End Get
    End Property
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.dbkTable
      End Get
    End Property

    ''' <summary>
    ''' Typed BETRAGDATIDBER row. Its column access relies on the row belonging to a
    ''' BETRAGDATIDBERTable.
    ''' </summary>
    Public Class BETRAGDATIDBERRow

      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As BETRAGDATIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGDATIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGDATIDBERTable).PKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Holds the owning wrapper row's PKEY, which is how BETRAGDATIDBER_Row finds this row
      ''' through the REFPKEY index.
      ''' </summary>
      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGDATIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGDATIDBERTable).REFPKEYColumn, value)
        End Set
      End Property


      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, BETRAGDATIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, BETRAGDATIDBERTable).IDXColumn, value)
        End Set
      End Property


      Public Property ID As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGDATIDBERTable).IDColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGDATIDBERTable).IDColumn, value)
        End Set
      End Property
      Public Property IDFIC As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGDATIDBERTable).IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGDATIDBERTable).IDFICColumn, value)
        End Set
      End Property
      Public Property IDQMODE As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGDATIDBERTable).IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGDATIDBERTable).IDQMODEColumn, value)
        End Set
      End Property
      Public Property IDINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGDATIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGDATIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property IDDB As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGDATIDBERTable).IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGDATIDBERTable).IDDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as BETRAGDAT_DESC on the wrapper row. It is overwritten whenever BETRAGDAT is set to
      ''' a value that differs from VALUEDB.
      ''' </summary>
      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGDATIDBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGDATIDBERTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGDATIDBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGDATIDBERTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGDATIDBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGDATIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGDATIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGDATIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Read by BETRAGDAT and compared by its setter before VALUEDB and VALUE are both written.
      ''' </summary>
      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, BETRAGDATIDBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BETRAGDATIDBERTable).VALUEDBColumn, value)
        End Set
      End Property


    End Class

  End Class


#End Region

  Partial Public Class BV_BETRAGIDBERRowView


    Inherits ObroFen.Data.ModelRowView


    ''' <summary>
    ''' Row properties of BV_BETRAGIDBERView. Each one reads and writes one view column through the
    ''' view's accessor, and DisplayName supplies its label. These setters write a single column
    ''' each; they do not repeat the paired VALUEDB and VALUE update done by the wrapper row's
    ''' BETRAG setters.
    ''' </summary>
    <DisplayName("BETRAGIDBER_ID")>
    Public Property BETRAGIDBER_ID() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' The ID-group properties keep their column names as display names.
    ''' </summary>
    <DisplayName("BETRAGIDBER_IDFIC")>
    Public Property BETRAGIDBER_IDFIC() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDFICColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDFICColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGIDBER_IDQMODE")>
    Public Property BETRAGIDBER_IDQMODE() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDQMODEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDQMODEColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGIDBER_IDINFOCONDPARAM")>
    Public Property BETRAGIDBER_IDINFOCONDPARAM() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDINFOCONDPARAMColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGIDBER_IDDB")>
    Public Property BETRAGIDBER_IDDB() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDDBColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDDBColumn, value)
      End Set
    End Property


    ''' <summary>
    ''' The VALUE property is labelled BETRAGIDBER_DESC, matching the wrapper row's BETRAG_DESC,
    ''' which also reads VALUE.
    ''' </summary>
    <DisplayName("BETRAGIDBER_DESC")>
    Public Property BETRAGIDBER_VALUE() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGIDBER_VALUEFIC")>
    Public Property BETRAGIDBER_VALUEFIC() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEFICColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEFICColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGIDBER_VALUEQMODE")>
    Public Property BETRAGIDBER_VALUEQMODE() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEQMODEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEQMODEColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGIDBER_VALUEINFOCONDPARAM")>
    Public Property BETRAGIDBER_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' VALUEDB is labelled with the bare name BETRAGIDBER, matching the column the wrapper's BETRAG
    ''' reads. This setter does not itself write BETRAGIDBER_VALUE.
    ''' </summary>
    <DisplayName("BETRAGIDBER")>
    Public Property BETRAGIDBER_VALUEDB() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEDBColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEDBColumn, value)
      End Set
    End Property


    ''' <summary>
    ''' Same pattern for the BETRAGWSLIDBER columns: ID-group properties keep their names as labels.
    ''' </summary>
    <DisplayName("BETRAGWSLIDBER_ID")>
    Public Property BETRAGWSLIDBER_ID() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGWSLIDBER_IDFIC")>
    Public Property BETRAGWSLIDBER_IDFIC() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDFICColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDFICColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGWSLIDBER_IDQMODE")>
    Public Property BETRAGWSLIDBER_IDQMODE() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDQMODEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDQMODEColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGWSLIDBER_IDINFOCONDPARAM")>
    Public Property BETRAGWSLIDBER_IDINFOCONDPARAM() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDINFOCONDPARAMColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGWSLIDBER_IDDB")>
    Public Property BETRAGWSLIDBER_IDDB() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDDBColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDDBColumn, value)
      End Set
    End Property


    ''' <summary>
    ''' Labelled BETRAGWSLIDBER_DESC, in line with BETRAGWSL_DESC reading VALUE.
    ''' </summary>
    <DisplayName("BETRAGWSLIDBER_DESC")>
    Public Property BETRAGWSLIDBER_VALUE() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGWSLIDBER_VALUEFIC")>
    Public Property BETRAGWSLIDBER_VALUEFIC() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEFICColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEFICColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGWSLIDBER_VALUEQMODE")>
    Public Property BETRAGWSLIDBER_VALUEQMODE() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEQMODEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEQMODEColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGWSLIDBER_VALUEINFOCONDPARAM")>
    Public Property BETRAGWSLIDBER_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' The VALUEDB column, labelled plain BETRAGWSLIDBER. As with BETRAGIDBER above, writing it
    ''' here does not also write the VALUE column.
    ''' </summary>
    <DisplayName("BETRAGWSLIDBER")>
    Public Property BETRAGWSLIDBER_VALUEDB() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEDBColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEDBColumn, value)
      End Set
    End Property


    ''' <summary>
    ''' BETRAGDATIDBER columns, again with ID-group names used as labels.
    ''' </summary>
    <DisplayName("BETRAGDATIDBER_ID")>
    Public Property BETRAGDATIDBER_ID() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGDATIDBER_IDFIC")>
    Public Property BETRAGDATIDBER_IDFIC() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDFICColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDFICColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGDATIDBER_IDQMODE")>
    Public Property BETRAGDATIDBER_IDQMODE() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDQMODEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDQMODEColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGDATIDBER_IDINFOCONDPARAM")>
    Public Property BETRAGDATIDBER_IDINFOCONDPARAM() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDINFOCONDPARAMColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGDATIDBER_IDDB")>
    Public Property BETRAGDATIDBER_IDDB() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDDBColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDDBColumn, value)
      End Set
    End Property


    ''' <summary>
    ''' Labelled BETRAGDATIDBER_DESC; this is the VALUE column that BETRAGDAT_DESC reads on the
    ''' wrapper row.
    ''' </summary>
    <DisplayName("BETRAGDATIDBER_DESC")>
    Public Property BETRAGDATIDBER_VALUE() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGDATIDBER_VALUEFIC")>
    Public Property BETRAGDATIDBER_VALUEFIC() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEFICColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEFICColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGDATIDBER_VALUEQMODE")>
    Public Property BETRAGDATIDBER_VALUEQMODE() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEQMODEColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEQMODEColumn, value)
      End Set
    End Property

    <DisplayName("BETRAGDATIDBER_VALUEINFOCONDPARAM")>
    Public Property BETRAGDATIDBER_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' VALUEDB of BETRAGDATIDBER under its bare label. Like the other two VALUEDB properties, it
    ''' writes only its own column.
    ''' </summary>
    <DisplayName("BETRAGDATIDBER")>
    Public Property BETRAGDATIDBER_VALUEDB() As String
      Get
        Return Me.Get(DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEDBColumn)
      End Get
      Set(value As String)
        [Set](DirectCast(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEDBColumn, value)
      End Set
    End Property


  End Class

End Class

End Namespace
