' Exposes one row of the BV_BDMERKIDBER table, together with its two child tables BDMERKOPIDBER
' and BDMERKDTIDBER, as fifteen string columns of a single model view. The core table is built
' under a TALA parent table. It creates both child tables and links each child's REFPKEY to its
' own PKEY. Each core row reaches its children through getters that return the first child whose
' REFPKEY matches, or add a new child when there is none, and through paired accessors that write
' one value into a child's VALUEDB and VALUE columns. The view finds its source tables by name in
' CreateColumns and wraps inner rows in BV_BDMERKIDBERRowView objects, whose properties read and
' write through the view's columns.
Imports ObroFen.Data
Imports System.ComponentModel
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Common.CommonFunctions
Imports PO7DataClassLibrary.BaseTypes.P6
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.P6.TALA
  ''' <summary>
  ''' ModelView over the BV_BDMERKIDBER table. Every constructor passes the same view name
  ''' "TALA_BV_BDMERKIDBER" to the base, so the name does not tell a whole-table view from a
  ''' related-rows view. The nested table classes define the storage, and the nested row view gives
  ''' typed access to the view's columns.
  ''' </summary>
  Public Class BV_BDMERKIDBERView
    Inherits ObroFen.Data.Specialized.ModelView


#Region "Columns declaration"
    ''' <summary>
    ''' Each of these fifteen fields stays Nothing until CreateColumns assigns it. Five columns come
    ''' from each of the three tables, in the same order CreateColumns adds them to Columns.
    ''' </summary>
    Protected _BV_BDMERKIDBER_IDColumn As ModelColumn(Of String, String)       'IDColumn from table BV_BDMERKIDBER
    Protected _BV_BDMERKIDBER_IDFICColumn As ModelColumn(Of String, String)       'IDFICColumn from table BV_BDMERKIDBER
    Protected _BV_BDMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)       'IDQMODEColumn from table BV_BDMERKIDBER
    Protected _BV_BDMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)       'IDINFOCONDPARAMColumn from table BV_BDMERKIDBER
    Protected _BV_BDMERKIDBER_IDDBColumn As ModelColumn(Of String, String)       'IDDBColumn from table BV_BDMERKIDBER
    Protected _BDMERKOPIDBER_VALUEColumn As ModelColumn(Of String, String)       'VALUEColumn from table BDMERKOPIDBER
    Protected _BDMERKOPIDBER_VALUEFICColumn As ModelColumn(Of String, String)       'VALUEFICColumn from table BDMERKOPIDBER
    Protected _BDMERKOPIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)       'VALUEQMODEColumn from table BDMERKOPIDBER
    Protected _BDMERKOPIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)       'VALUEINFOCONDPARAMColumn from table BDMERKOPIDBER
    Protected _BDMERKOPIDBER_VALUEDBColumn As ModelColumn(Of String, String)       'VALUEDBColumn from table BDMERKOPIDBER
    Protected _BDMERKDTIDBER_VALUEColumn As ModelColumn(Of String, String)       'VALUEColumn from table BDMERKDTIDBER
    Protected _BDMERKDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)       'VALUEFICColumn from table BDMERKDTIDBER
    Protected _BDMERKDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)       'VALUEQMODEColumn from table BDMERKDTIDBER
    Protected _BDMERKDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)       'VALUEINFOCONDPARAMColumn from table BDMERKDTIDBER
    Protected _BDMERKDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)       'VALUEDBColumn from table BDMERKDTIDBER
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Creates a new instance of BV_BDMERKIDBERView based on the specified
    ''' table.
    ''' </summary>
    ''' <param name="mt">The table for which to create the view.</param>
    ''' <exception cref="ArgumentException">Thrown if <b>mt</b> is 
    ''' <i>Nothing</i>.</exception>
    ''' <remarks>
    ''' </remarks>
    Public Sub New(ByVal mt As BV_BDMERKIDBERTable)
      ' Whole-table form, which CreateView uses when no parent row is given. The table must be a
      ' BV_BDMERKIDBERTable, whose child tables CreateColumns later looks up by name.
      MyBase.New("TALA_BV_BDMERKIDBER", mt)
    End Sub

    ''' <summary>
    ''' Creates a new instance of BV_BDMERKIDBERView for all related rows
    ''' of the given parent row using the given relation.
    ''' </summary>
    ''' <param name="parentRow">The row to get related rows from.</param>
    ''' <param name="relation">The relation to use.</param>
    ''' <exception cref="ArgumentException">Thrown if <b>parentRow</b> or
    ''' <b>relation</b> are <i>Nothing</i>.</exception>
    ''' <remarks>
    ''' </remarks>
    Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As ModelRelation)
      ' Related-rows form for a TALA row view parent. This and the three constructors after it
      ' differ only in the static type of parentRow, and CreateView picks one by testing the
      ' runtime type of the row it receives.
      MyBase.New("TALA_BV_BDMERKIDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Creates a new instance of BV_BDMERKIDBERView for all related rows
    ''' of the given parent row using the given relation.
    ''' </summary>
    ''' <param name="parentRow">The row to get related rows from.</param>
    ''' <param name="relation">The relation to use.</param>
    ''' <exception cref="ArgumentException">Thrown if <b>parentRow</b> or
    ''' <b>relation</b> are <i>Nothing</i>.</exception>
    ''' <remarks>
    ''' </remarks>
    Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As ModelRelation)
      ' Same as above, for a plain TALA table row rather than a row view.
      MyBase.New("TALA_BV_BDMERKIDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Creates a new instance of BV_BDMERKIDBERView for all related rows
    ''' of the given parent row using the given relation.
    ''' </summary>
    ''' <param name="parentRow">The row to get related rows from.</param>
    ''' <param name="relation">The relation to use.</param>
    ''' <exception cref="ArgumentException">Thrown if <b>parentRow</b> or
    ''' <b>relation</b> are <i>Nothing</i>.</exception>
    ''' <remarks>
    ''' </remarks>
    Public Sub New(ByVal parentRow As BV_BDMERKIDBERView.BV_BDMERKIDBERRowView, ByVal relation As ModelRelation)
      ' Accepts a row view of this same view type as the parent, so a BV_BDMERKIDBER row view can
      ' itself be the parent of a related-rows view.
      MyBase.New("TALA_BV_BDMERKIDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Creates a new instance of BV_BDMERKIDBERView for all related rows
    ''' of the given parent row using the given relation.
    ''' </summary>
    ''' <param name="parentRow">The row to get related rows from.</param>
    ''' <param name="relation">The relation to use.</param>
    ''' <exception cref="ArgumentException">Thrown if <b>parentRow</b> or
    ''' <b>relation</b> are <i>Nothing</i>.</exception>
    ''' <remarks>
    ''' </remarks>
    Public Sub New(ByVal parentRow As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow, ByVal relation As ModelRelation)
      ' Accepts a raw BV_BDMERKIDBER table row as the parent; CreateView reaches this overload for
      ' rows of that class.
      MyBase.New("TALA_BV_BDMERKIDBER", parentRow, relation)
    End Sub

#End Region

#Region "Initialization"
    'Initializes the columns of this view, called from the constructor of ModelView
    Protected Overrides Sub CreateColumns()
      ' The three source tables are fetched from _tables by the names their constructors pass to
      ' the base: BV_BDMERKIDBER, BDMERKOPIDBER and BDMERKDTIDBER. CType throws
      ' InvalidCastException if an entry under one of these names has another type, so renaming a
      ' table in its constructor must be mirrored here.
      Dim BV_BDMERKIDBER As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = CType(_tables("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
      Dim BDMERKOPIDBER As BV_BDMERKIDBERView.BDMERKOPIDBERTable = CType(_tables("BDMERKOPIDBER"), BV_BDMERKIDBERView.BDMERKOPIDBERTable)
      Dim BDMERKDTIDBER As BV_BDMERKIDBERView.BDMERKDTIDBERTable = CType(_tables("BDMERKDTIDBER"), BV_BDMERKIDBERView.BDMERKDTIDBERTable)
      ' Each view column name is the source table name, an underscore and the source column name;
      ' for example, BV_BDMERKIDBER plus ID gives BV_BDMERKIDBER_ID, which keeps the VALUE columns
      ' of the two child tables apart. The second argument is the source table column the view
      ' column is built on.
      _BV_BDMERKIDBER_IDColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_ID", BV_BDMERKIDBER.IDColumn)
      ' The order of these Add calls sets the order of the view's columns.
      Me.Columns.Add(_BV_BDMERKIDBER_IDColumn)
      _BV_BDMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_IDFIC", BV_BDMERKIDBER.IDFICColumn)
      Me.Columns.Add(_BV_BDMERKIDBER_IDFICColumn)
      _BV_BDMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_IDQMODE", BV_BDMERKIDBER.IDQMODEColumn)
      Me.Columns.Add(_BV_BDMERKIDBER_IDQMODEColumn)
      _BV_BDMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_IDINFOCONDPARAM", BV_BDMERKIDBER.IDINFOCONDPARAMColumn)
      Me.Columns.Add(_BV_BDMERKIDBER_IDINFOCONDPARAMColumn)
      _BV_BDMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("BV_BDMERKIDBER_IDDB", BV_BDMERKIDBER.IDDBColumn)
      Me.Columns.Add(_BV_BDMERKIDBER_IDDBColumn)
      ' From here on the columns come from the BDMERKOPIDBER child table. The PKEY, REFPKEY and
      ' IDX columns of all three tables are left out of the view.
      _BDMERKOPIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKOPIDBER_VALUE", BDMERKOPIDBER.VALUEColumn)
      Me.Columns.Add(_BDMERKOPIDBER_VALUEColumn)
      _BDMERKOPIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKOPIDBER_VALUEFIC", BDMERKOPIDBER.VALUEFICColumn)
      Me.Columns.Add(_BDMERKOPIDBER_VALUEFICColumn)
      _BDMERKOPIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKOPIDBER_VALUEQMODE", BDMERKOPIDBER.VALUEQMODEColumn)
      Me.Columns.Add(_BDMERKOPIDBER_VALUEQMODEColumn)
      _BDMERKOPIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKOPIDBER_VALUEINFOCONDPARAM", BDMERKOPIDBER.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_BDMERKOPIDBER_VALUEINFOCONDPARAMColumn)
      _BDMERKOPIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKOPIDBER_VALUEDB", BDMERKOPIDBER.VALUEDBColumn)
      Me.Columns.Add(_BDMERKOPIDBER_VALUEDBColumn)
      ' The last five columns come from the BDMERKDTIDBER child table, in the same order as the
      ' BDMERKOPIDBER group.
      _BDMERKDTIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUE", BDMERKDTIDBER.VALUEColumn)
      Me.Columns.Add(_BDMERKDTIDBER_VALUEColumn)
      _BDMERKDTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEFIC", BDMERKDTIDBER.VALUEFICColumn)
      Me.Columns.Add(_BDMERKDTIDBER_VALUEFICColumn)
      _BDMERKDTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEQMODE", BDMERKDTIDBER.VALUEQMODEColumn)
      Me.Columns.Add(_BDMERKDTIDBER_VALUEQMODEColumn)
      _BDMERKDTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEINFOCONDPARAM", BDMERKDTIDBER.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_BDMERKDTIDBER_VALUEINFOCONDPARAMColumn)
      _BDMERKDTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEDB", BDMERKDTIDBER.VALUEDBColumn)
      Me.Columns.Add(_BDMERKDTIDBER_VALUEDBColumn)
    End Sub 'CreateColumns
#End Region

#Region "Column Properties"
    ''' <summary>
    ''' Each of these read-only properties hands out the column object created in CreateColumns. The
    ''' row view's properties pass these objects to [Get] and [Set], so each property here is the
    ''' link between a row view property and its view column.
    ''' </summary>
    Public ReadOnly Property BV_BDMERKIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return _BV_BDMERKIDBER_IDColumn
      End Get
    End Property 'BV_BDMERKIDBER_IDColumn
    Public ReadOnly Property BV_BDMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _BV_BDMERKIDBER_IDFICColumn
      End Get
    End Property 'BV_BDMERKIDBER_IDFICColumn
    Public ReadOnly Property BV_BDMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BV_BDMERKIDBER_IDQMODEColumn
      End Get
    End Property 'BV_BDMERKIDBER_IDQMODEColumn
    Public ReadOnly Property BV_BDMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BV_BDMERKIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property 'BV_BDMERKIDBER_IDINFOCONDPARAMColumn
    Public ReadOnly Property BV_BDMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _BV_BDMERKIDBER_IDDBColumn
      End Get
    End Property 'BV_BDMERKIDBER_IDDBColumn
    Public ReadOnly Property BDMERKOPIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKOPIDBER_VALUEColumn
      End Get
    End Property 'BDMERKOPIDBER_VALUEColumn
    Public ReadOnly Property BDMERKOPIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKOPIDBER_VALUEFICColumn
      End Get
    End Property 'BDMERKOPIDBER_VALUEFICColumn
    Public ReadOnly Property BDMERKOPIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKOPIDBER_VALUEQMODEColumn
      End Get
    End Property 'BDMERKOPIDBER_VALUEQMODEColumn
    Public ReadOnly Property BDMERKOPIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKOPIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property 'BDMERKOPIDBER_VALUEINFOCONDPARAMColumn
    Public ReadOnly Property BDMERKOPIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKOPIDBER_VALUEDBColumn
      End Get
    End Property 'BDMERKOPIDBER_VALUEDBColumn
    Public ReadOnly Property BDMERKDTIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKDTIDBER_VALUEColumn
      End Get
    End Property 'BDMERKDTIDBER_VALUEColumn
    Public ReadOnly Property BDMERKDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKDTIDBER_VALUEFICColumn
      End Get
    End Property 'BDMERKDTIDBER_VALUEFICColumn
    Public ReadOnly Property BDMERKDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKDTIDBER_VALUEQMODEColumn
      End Get
    End Property 'BDMERKDTIDBER_VALUEQMODEColumn
    Public ReadOnly Property BDMERKDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKDTIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property 'BDMERKDTIDBER_VALUEINFOCONDPARAMColumn
    Public ReadOnly Property BDMERKDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _BDMERKDTIDBER_VALUEDBColumn
      End Get
    End Property 'BDMERKDTIDBER_VALUEDBColumn
#End Region

#Region "Row creation"
    ''' <summary>
    ''' Wraps each inner table row in a BV_BDMERKIDBERRowView bound to this view. The CType throws
    ''' InvalidCastException if innerRow is not a BV_BDMERKIDBERRow, so the view can only sit on
    ''' rows of the core table.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BV_BDMERKIDBERRowView(Me, CType(innerRow, BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow))
    End Function
    ''' <summary>
    ''' Returns the type used by the rows, i.e.:returns the DataRow type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' Reports the row view type, matching what NewRow creates, rather than the inner row type
        ' that the table's own RowType reports.
        Return GetType(BV_BDMERKIDBERView.BV_BDMERKIDBERRowView)
      End Get
    End Property
#End Region

#Region "Table"
    ''' <summary>
    ''' Core table of the view, with PKEY as its primary key. When it is built with a TALA parent
    ''' table, it creates the two child tables and the relations to them; its rows create child rows
    ''' on demand.
    ''' </summary>
    Public Class BV_BDMERKIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns declaration"
      ''' <summary>
      ''' These fields are ReadOnly, so only the constructors can set them. Both constructors create
      ''' the columns before AddColumns puts them into the base column collection.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructor"
      ''' <summary>
      ''' Parameterless form, which Clone calls. It builds and adds the columns but creates no child
      ''' tables and no relations itself.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_BDMERKIDBER")

        ' IsPKey marks PKEY as the primary key. InitRow later writes each new row's RowIdentifier
        ' into the primary key column.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
.IsPKey = True
}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        IDColumn = New ModelColumn(Of String)("ID")
        IDFICColumn = New ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ModelColumn(Of String)("IDDB")
        ' In every table constructor in this file, AddColumns comes before InitClass, so InitClass
        ' runs with all columns already added.
        AddColumns()
        InitClass()

      End Sub
      ''' <summary>
      ''' Form used under a TALA table, where the order of steps matters. Columns come first so
      ''' Columns("PKEY") can resolve, then the child tables so Me(childName, "REFPKEY") can
      ''' resolve, then the two relations, and InitClass last.
      ''' </summary>
      Public Sub New(ByVal parentTable As TALAView.TALATable)
        MyBase.New("BV_BDMERKIDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
.IsPKey = True
}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        IDColumn = New ModelColumn(Of String)("ID")
        IDFICColumn = New ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ModelColumn(Of String)("IDDB")
        AddColumns()
        ' Moving this call after the CreateRelation lines would leave the child column lookups
        ' with no table to find.
        CreateChildTables()
        ' Links this table's PKEY to BDMERKOPIDBER.REFPKEY. A child row belongs to a core row when
        ' its REFPKEY equals the core row's PKEY, and that PKEY is the value BDMERKOPIDBER_Row
        ' searches the child index with.
        Me.CreateRelation("BV_BDMERKIDBER_BDMERKOPIDBER", Columns("PKEY"), Me("BDMERKOPIDBER", "REFPKEY"), True)
        ' Same link for BDMERKDTIDBER, under the relation name BV_BDMERKIDBER_BDMERKDTIDBER.
        Me.CreateRelation("BV_BDMERKIDBER_BDMERKDTIDBER", Columns("PKEY"), Me("BDMERKDTIDBER", "REFPKEY"), True)

        InitClass()

      End Sub ' NEW

      ''' <summary>
      ''' Builds an empty instance with the protected constructor and lets the base InitClone
      ''' complete it. The fresh instance has columns but no child tables or relations of its own.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_BDMERKIDBERTable())
      End Function ' Clone
#End Region

#Region "Columns Creation"
      'Adds the columns to the table and adds also the constraints
      Protected Sub AddColumns()
        ' Columns are added in declaration order, with PKEY first.
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(IDColumn)
        MyBase.Columns.Add(IDFICColumn)
        MyBase.Columns.Add(IDQMODEColumn)
        MyBase.Columns.Add(IDINFOCONDPARAMColumn)
        MyBase.Columns.Add(IDDBColumn)
      End Sub

      ''' <summary>
      ''' Each child constructor receives Me as its parent table, and the local variables are
      ''' dropped when the method ends. The children therefore stay reachable only through what the
      ''' ModelTable base does with that parent argument, and the name lookups in the constructor
      ''' depend on this. The constructor calls this Overridable method, so an override runs before
      ''' the subclass's own constructor body. An override must still supply tables named
      ''' BDMERKOPIDBER and BDMERKDTIDBER with REFPKEY columns, or the relation lines have no child
      ''' column to link.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim opTable As New BDMERKOPIDBERTable(Me)
        Dim dtTable As New BDMERKDTIDBERTable(Me)
      End Sub
#End Region

#Region "Table Creation"
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' With no parent row the result is a view over the whole table, and parentRelation is not
        ' used.
        If parentRow Is Nothing Then
          Return New BV_BDMERKIDBERView(Me)
        ElseIf TypeOf (parentRow) Is TALAView.TALARowView Then
          Return New BV_BDMERKIDBERView(CType(parentRow, TALAView.TALARowView), parentRelation)
        ElseIf TypeOf (parentRow) Is TALAView.TALATable.TALARow Then
          Return New BV_BDMERKIDBERView(CType(parentRow, TALAView.TALATable.TALARow), parentRelation)
        ElseIf TypeOf (parentRow) Is BV_BDMERKIDBERView.BV_BDMERKIDBERRowView Then
          Return New BV_BDMERKIDBERView(CType(parentRow, BV_BDMERKIDBERView.BV_BDMERKIDBERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow Then
          Return New BV_BDMERKIDBERView(CType(parentRow, BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow), parentRelation)
        End If
        ' A parentRow of any other type is handed to the base CreateView.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      'Row Initializing
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Copies the row's RowIdentifier into the primary key column, so each new row has a key
        ' before it is added. BDMERKOPIDBER_Row and BDMERKDTIDBER_Row later overwrite this key in
        ' child rows with a new GUID.
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        return result
        'Override this method to initialize the row with default values
      End Function 'OverridableInitRow
#End Region

#Region "Row Creation"
      Public Overrides Function NewRow() As ModelRowBase
        ' Constructs the typed row and runs it through InitRow, so rows made here carry a key from
        ' the start.
        Return InitRow(new BV_BDMERKIDBERRow(Me))
      End Function
      ''' <summary>
      ''' Returns the type used by the rows, i.e.:returns the row type.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          ' Marks this as the core table; both child tables report TranslateTable instead.
          Return enumTableKind.CoreTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the core table. Each column property casts _container to BV_BDMERKIDBERTable
      ''' to reach the column fields, so the row must belong to a table of that type.
      ''' </summary>
      Public Class BV_BDMERKIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_BDMERKIDBERTable)
          MyBase.New(table)
        End Sub ' NEW

#Region "Columns Properties"
        ''' <summary>
        ''' Primary key of the core row. The child-row getters below use its current value both to
        ''' search REFPKEY and to stamp new children, so the value at the time of the call decides
        ''' which children are found.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, BV_BDMERKIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BV_BDMERKIDBERTable).PKEYColumn, value)
          End Set
        End Property 'PKEY
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, BV_BDMERKIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BV_BDMERKIDBERTable).REFPKEYColumn, value)
          End Set
        End Property 'REFPKEY
        ''' <summary>
        ''' IDX is the only Integer column of this row; every other column is a String.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, BV_BDMERKIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, BV_BDMERKIDBERTable).IDXColumn, value)
          End Set
        End Property 'IDX
        Public Property ID() As String
          Get
            Return [Get](CType(_container, BV_BDMERKIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BV_BDMERKIDBERTable).IDColumn, value)
          End Set
        End Property 'ID
        Public Property IDFIC() As String
          Get
            Return [Get](CType(_container, BV_BDMERKIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BV_BDMERKIDBERTable).IDFICColumn, value)
          End Set
        End Property 'IDFIC
        Public Property IDQMODE() As String
          Get
            Return [Get](CType(_container, BV_BDMERKIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BV_BDMERKIDBERTable).IDQMODEColumn, value)
          End Set
        End Property 'IDQMODE
        Public Property IDINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, BV_BDMERKIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BV_BDMERKIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property 'IDINFOCONDPARAM
        Public Property IDDB() As String
          Get
            Return [Get](CType(_container, BV_BDMERKIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BV_BDMERKIDBERTable).IDDBColumn, value)
          End Set
        End Property 'IDDB
#End Region

#Region "Relainship Properties"

        ''' <summary>
        ''' Get-or-create accessor. It looks up the BDMERKOPIDBER rows whose REFPKEY equals this
        ''' row's PKEY and returns the first one. When there is none, it creates, links and adds a
        ''' new child and returns that. Reading this property can therefore add a row to the child
        ''' table, and so can reading BDMERKOP or BDMERKOP_DESC.
        ''' </summary>
        Public ReadOnly Property BDMERKOPIDBER_Row As BDMERKOPIDBERTable.BDMERKOPIDBERRow
          Get
            ' GetSafeChildTableProperties resolves the child table by name. The result is cast to
            ' BDMERKOPIDBERTable, so the REFPKEYColumn and NewRow used below are the typed ones.
            Dim result As BDMERKOPIDBERTable = CType(MyBase.GetSafeChildTableProperties("BDMERKOPIDBER"), BDMERKOPIDBERTable)
            ' The index is keyed on the single REFPKEY column and queried with this row's PKEY;
            ' for example, a core row with PKEY "k1" gets every child whose REFPKEY is "k1". If
            ' several children match, only the first in this collection is ever returned.
            Dim BDMERKOPIDBERChildren As ModelRowCollection = result.IndexContainer.GetIndex(New ModelColumn() {result.REFPKEYColumn}).Rows(PKEY)

            ' Now adds the child only if it has no parent
            If BDMERKOPIDBERChildren.Count <> 0 Then
              'returns the first BDMERKOPIDBER
              Return CType(BDMERKOPIDBERChildren(0), BDMERKOPIDBERTable.BDMERKOPIDBERRow)
            Else
              ' With no match, the new child comes from NewRow, which has already keyed it with
              ' its RowIdentifier through InitRow. The next two lines replace that key and link
              ' the child.
              Dim BDMERKOPIDBER As BDMERKOPIDBERTable.BDMERKOPIDBERRow = CType(result.NewRow(), BDMERKOPIDBERTable.BDMERKOPIDBERRow)
              ' The key is replaced by a fresh GUID in "N" format: 32 hex digits without hyphens.
              BDMERKOPIDBER.PKEY = Guid.NewGuid.ToString("N")
              ' Setting REFPKEY to this row's PKEY is what lets the index lookup above match the
              ' child on later reads.
              BDMERKOPIDBER.REFPKEY = Me.PKEY
              ' The child is added to the table before it is returned, so the caller gets a row
              ' that already belongs to the child table.
              result.AddRow(BDMERKOPIDBER)
              Return BDMERKOPIDBER
            End If
          End Get
        End Property
        ''' <summary>
        ''' Pass-through for the child's raw value. The getter returns VALUEDB of the BDMERKOPIDBER
        ''' child, creating that child first if none exists; in that case the result is whatever the
        ''' new row holds in VALUEDB.
        ''' </summary>
        Public Property BDMERKOP() As String
          Get
            return BDMERKOPIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates BDMERKOPIDBER_Row once, so the getter runs a single time and the
            ' compare and both writes go to the same child row.
            With BDMERKOPIDBER_Row
              ' Writes only when Compare.String finds a difference. Setting the current value
              ' again changes nothing, so VALUE keeps whatever it holds even if it was edited
              ' apart from VALUEDB.
              If Not Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE, which BDMERKOP_DESC reads back, is overwritten with the same text. For
                ' example, with VALUEDB "A" and VALUE "Alpha", setting BDMERKOP to "B" leaves both
                ' columns at "B".
                .VALUE = value
              End If
            End With
          End Set
        End Property 'BDMERKOP
        ''' <summary>
        ''' Returns the child's VALUE column, which can differ from BDMERKOP when VALUE was set
        ''' directly on the child row. Like the other accessors, it may create the child.
        ''' </summary>
        Public ReadOnly Property BDMERKOP_DESC As String
          Get
            Return BDMERKOPIDBER_Row.VALUE
          End Get
        End Property 'BDMERKOP_DESC
        ''' <summary>
        ''' Same get-or-create logic as BDMERKOPIDBER_Row, applied to the BDMERKDTIDBER child table
        ''' and its REFPKEY index; when several children match, only the first is returned.
        ''' </summary>
        Public ReadOnly Property BDMERKDTIDBER_Row As BDMERKDTIDBERTable.BDMERKDTIDBERRow
          Get
            Dim result As BDMERKDTIDBERTable = CType(MyBase.GetSafeChildTableProperties("BDMERKDTIDBER"), BDMERKDTIDBERTable)
            Dim BDMERKDTIDBERChildren As ModelRowCollection = result.IndexContainer.GetIndex(New ModelColumn() {result.REFPKEYColumn}).Rows(PKEY)

            ' Now adds the child only if it has no parent
            If BDMERKDTIDBERChildren.Count <> 0 Then
              'returns the first BDMERKDTIDBER
              Return CType(BDMERKDTIDBERChildren(0), BDMERKDTIDBERTable.BDMERKDTIDBERRow)
            Else
              ' A missing child is created from NewRow, given a fresh GUID key in "N" format and
              ' linked by REFPKEY to this row's PKEY before it is added.
              Dim BDMERKDTIDBER As BDMERKDTIDBERTable.BDMERKDTIDBERRow = CType(result.NewRow(), BDMERKDTIDBERTable.BDMERKDTIDBERRow)
              BDMERKDTIDBER.PKEY = Guid.NewGuid.ToString("N")
              BDMERKDTIDBER.REFPKEY = Me.PKEY
              result.AddRow(BDMERKDTIDBER)
              Return BDMERKDTIDBER
            End If
          End Get
        End Property
        ''' <summary>
        ''' Same rules as BDMERKOP: a read may create the child, and a write changes VALUEDB and
        ''' VALUE together only when the new value differs from VALUEDB.
        ''' </summary>
        Public Property BDMERKDT() As String
          Get
            return BDMERKDTIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With BDMERKDTIDBER_Row
              If Not Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property 'BDMERKDT
        ''' <summary>
        ''' Reads VALUE of the BDMERKDTIDBER child, creating that child if it is absent.
        ''' </summary>
        Public ReadOnly Property BDMERKDT_DESC As String
          Get
            Return BDMERKDTIDBER_Row.VALUE
          End Get
        End Property 'BDMERKDT_DESC
#End Region

      End Class 'BV_BDMERKIDBERRow
#End Region

    End Class 'BV_BDMERKIDBERTable

    ''' <summary>
    ''' Child table whose rows a core row finds through REFPKEY. Its VALUE columns parallel the core
    ''' table's ID columns.
    ''' </summary>
    Public Class BDMERKOPIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns declaration"
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructor"
      ''' <summary>
      ''' Parameterless form used by Clone; unlike the public constructor, it takes no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BDMERKOPIDBER")

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
  .IsPKey = True
}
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
      ''' Built from the core table's CreateChildTables with the core table as parent. Unlike the
      ''' core table, it creates no children or relations of its own.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_BDMERKIDBERTable)
        MyBase.New("BDMERKOPIDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
  .IsPKey = True
}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()

      End Sub ' NEW

      ''' <summary>
      ''' Returns a copy started from the parameterless constructor and completed by InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BDMERKOPIDBERTable())
      End Function ' Clone
#End Region

#Region "Columns Creation"
      'Adds the columns to the table and adds also the constraints
      Protected Sub AddColumns()
        ' Column order here matches the field declarations, with PKEY first.
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

#End Region

#Region "Row Creation"
      'Row Initializing
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Same keying rule as the core table: the primary key starts as the RowIdentifier, and the
        ' core row's getter replaces it with a GUID when it creates the child.
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        return result
        'Override this method to initialize the row with default values
      End Function 'OverridableInitRow

      Public Overrides Function NewRow() As ModelRowBase
        ' This must keep returning a BDMERKOPIDBERRow, because BDMERKOPIDBER_Row casts the NewRow
        ' result to that type.
        Return InitRow(new BDMERKOPIDBERRow(Me))
      End Function
      ''' <summary>
      ''' Returns the type used by the rows, i.e.:returns the row type.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_BDMERKIDBERView.BDMERKOPIDBERTable.BDMERKOPIDBERRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          ' TranslateTable sets this table apart from the core table, which reports CoreTable;
          ' BDMERKDTIDBERTable reports the same kind as this one.
          Return enumTableKind.TranslateTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the BDMERKOPIDBER table; each property casts _container to
      ''' BDMERKOPIDBERTable.
      ''' </summary>
      Public Class BDMERKOPIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BDMERKOPIDBERTable)
          MyBase.New(table)
        End Sub ' NEW

#Region "Columns Properties"
        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, BDMERKOPIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BDMERKOPIDBERTable).PKEYColumn, value)
          End Set
        End Property 'PKEY
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, BDMERKOPIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BDMERKOPIDBERTable).REFPKEYColumn, value)
          End Set
        End Property 'REFPKEY
        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, BDMERKOPIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, BDMERKOPIDBERTable).IDXColumn, value)
          End Set
        End Property 'IDX
        ''' <summary>
        ''' VALUE holds the text that BDMERKOP_DESC returns; the BDMERKOP setter writes it together
        ''' with VALUEDB.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, BDMERKOPIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BDMERKOPIDBERTable).VALUEColumn, value)
          End Set
        End Property 'VALUE
        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, BDMERKOPIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BDMERKOPIDBERTable).VALUEFICColumn, value)
          End Set
        End Property 'VALUEFIC
        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, BDMERKOPIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BDMERKOPIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property 'VALUEQMODE
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, BDMERKOPIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BDMERKOPIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property 'VALUEINFOCONDPARAM
        ''' <summary>
        ''' VALUEDB holds the value that BDMERKOP returns and that its setter compares against
        ''' before writing.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, BDMERKOPIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BDMERKOPIDBERTable).VALUEDBColumn, value)
          End Set
        End Property 'VALUEDB
#End Region

      End Class 'BDMERKOPIDBERRow
#End Region

    End Class 'BDMERKOPIDBERTable

    ''' <summary>
    ''' Second child table, built like BDMERKOPIDBERTable under its own name. The core row reaches
    ''' it through BDMERKDTIDBER_Row, BDMERKDT and BDMERKDT_DESC.
    ''' </summary>
    Public Class BDMERKDTIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns declaration"
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructor"
      ''' <summary>
      ''' Parameterless form, used by Clone; it takes no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BDMERKDTIDBER")

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
  .IsPKey = True
}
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
      ''' Called from the core table's CreateChildTables, with the core table as parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_BDMERKIDBERTable)
        MyBase.New("BDMERKDTIDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
  .IsPKey = True
}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()

      End Sub ' NEW

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BDMERKDTIDBERTable())
      End Function ' Clone
#End Region

#Region "Columns Creation"
      'Adds the columns to the table and adds also the constraints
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

#End Region

#Region "Row Creation"
      'Row Initializing
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Starts the key at RowIdentifier; the core row's getter swaps it for a GUID when it
        ' creates the child.
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        return result
        'Override this method to initialize the row with default values
      End Function 'OverridableInitRow

      Public Overrides Function NewRow() As ModelRowBase
        ' This must keep returning a BDMERKDTIDBERRow, because BDMERKDTIDBER_Row casts the NewRow
        ' result to that type.
        Return InitRow(new BDMERKDTIDBERRow(Me))
      End Function
      ''' <summary>
      ''' Returns the type used by the rows, i.e.:returns the row type.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_BDMERKIDBERView.BDMERKDTIDBERTable.BDMERKDTIDBERRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          ' Reports TranslateTable, like the other child table.
          Return enumTableKind.TranslateTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the BDMERKDTIDBER table; each property casts _container to
      ''' BDMERKDTIDBERTable.
      ''' </summary>
      Public Class BDMERKDTIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BDMERKDTIDBERTable)
          MyBase.New(table)
        End Sub ' NEW

#Region "Columns Properties"
        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, BDMERKDTIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BDMERKDTIDBERTable).PKEYColumn, value)
          End Set
        End Property 'PKEY
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, BDMERKDTIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BDMERKDTIDBERTable).REFPKEYColumn, value)
          End Set
        End Property 'REFPKEY
        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, BDMERKDTIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, BDMERKDTIDBERTable).IDXColumn, value)
          End Set
        End Property 'IDX
        ''' <summary>
        ''' VALUE is what BDMERKDT_DESC returns and what the BDMERKDT setter overwrites.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, BDMERKDTIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BDMERKDTIDBERTable).VALUEColumn, value)
          End Set
        End Property 'VALUE
        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, BDMERKDTIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BDMERKDTIDBERTable).VALUEFICColumn, value)
          End Set
        End Property 'VALUEFIC
        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, BDMERKDTIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BDMERKDTIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property 'VALUEQMODE
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, BDMERKDTIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BDMERKDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property 'VALUEINFOCONDPARAM
        ''' <summary>
        ''' VALUEDB is the value BDMERKDT returns and compares before a write.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, BDMERKDTIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BDMERKDTIDBERTable).VALUEDBColumn, value)
          End Set
        End Property 'VALUEDB
#End Region

      End Class 'BDMERKDTIDBERRow
#End Region

    End Class 'BDMERKDTIDBERTable
#End Region

#Region "Row View"
    Public Partial Class BV_BDMERKIDBERRowView
      Inherits ModelRowView

#Region "Column Properties"
      ''' <summary>
      ''' Each property of this row view casts _container to BV_BDMERKIDBERView and passes the
      ''' matching view column to [Get] or [Set], so these properties reach the source tables only
      ''' through the view's columns. For the core ID columns, DisplayName gives the bare source
      ''' column name as the caption.
      ''' </summary>
      <DisplayName("ID")>
      Public Property BV_BDMERKIDBER_ID() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDColumn, value)
        End Set
      End Property 'BV_BDMERKIDBER_ID
      <DisplayName("IDFIC")>
      Public Property BV_BDMERKIDBER_IDFIC() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDFICColumn, value)
        End Set
      End Property 'BV_BDMERKIDBER_IDFIC
      <DisplayName("IDQMODE")>
      Public Property BV_BDMERKIDBER_IDQMODE() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDQMODEColumn, value)
        End Set
      End Property 'BV_BDMERKIDBER_IDQMODE
      <DisplayName("IDINFOCONDPARAM")>
      Public Property BV_BDMERKIDBER_IDINFOCONDPARAM() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property 'BV_BDMERKIDBER_IDINFOCONDPARAM
      <DisplayName("IDDB")>
      Public Property BV_BDMERKIDBER_IDDB() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BV_BDMERKIDBER_IDDBColumn, value)
        End Set
      End Property 'BV_BDMERKIDBER_IDDB
      ''' <summary>
      ''' The child VALUE column is captioned BDMERKOPIDBER_DESC, matching the _DESC naming of the
      ''' core row's description accessor. The child VALUEDB column further down is captioned with
      ''' the bare table name.
      ''' </summary>
      <DisplayName("BDMERKOPIDBER_DESC")>
      Public Property BDMERKOPIDBER_VALUE() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKOPIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BDMERKOPIDBER_VALUEColumn, value)
        End Set
      End Property 'BDMERKOPIDBER_VALUE
      ''' <summary>
      ''' The FIC, QMODE and INFOCONDPARAM columns of both child groups keep captions equal to their
      ''' property names.
      ''' </summary>
      <DisplayName("BDMERKOPIDBER_VALUEFIC")>
      Public Property BDMERKOPIDBER_VALUEFIC() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKOPIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BDMERKOPIDBER_VALUEFICColumn, value)
        End Set
      End Property 'BDMERKOPIDBER_VALUEFIC
      <DisplayName("BDMERKOPIDBER_VALUEQMODE")>
      Public Property BDMERKOPIDBER_VALUEQMODE() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKOPIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BDMERKOPIDBER_VALUEQMODEColumn, value)
        End Set
      End Property 'BDMERKOPIDBER_VALUEQMODE
      <DisplayName("BDMERKOPIDBER_VALUEINFOCONDPARAM")>
      Public Property BDMERKOPIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKOPIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BDMERKOPIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property 'BDMERKOPIDBER_VALUEINFOCONDPARAM
      ''' <summary>
      ''' Captioned with the bare table name BDMERKOPIDBER. This is the same pairing the core row
      ''' uses: BDMERKOP for VALUEDB and BDMERKOP_DESC for VALUE.
      ''' </summary>
      <DisplayName("BDMERKOPIDBER")>
      Public Property BDMERKOPIDBER_VALUEDB() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKOPIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BDMERKOPIDBER_VALUEDBColumn, value)
        End Set
      End Property 'BDMERKOPIDBER_VALUEDB
      ''' <summary>
      ''' Same captioning as the BDMERKOPIDBER group, so this VALUE column is shown as
      ''' BDMERKDTIDBER_DESC.
      ''' </summary>
      <DisplayName("BDMERKDTIDBER_DESC")>
      Public Property BDMERKDTIDBER_VALUE() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEColumn, value)
        End Set
      End Property 'BDMERKDTIDBER_VALUE
      <DisplayName("BDMERKDTIDBER_VALUEFIC")>
      Public Property BDMERKDTIDBER_VALUEFIC() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEFICColumn, value)
        End Set
      End Property 'BDMERKDTIDBER_VALUEFIC
      <DisplayName("BDMERKDTIDBER_VALUEQMODE")>
      Public Property BDMERKDTIDBER_VALUEQMODE() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEQMODEColumn, value)
        End Set
      End Property 'BDMERKDTIDBER_VALUEQMODE
      <DisplayName("BDMERKDTIDBER_VALUEINFOCONDPARAM")>
      Public Property BDMERKDTIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property 'BDMERKDTIDBER_VALUEINFOCONDPARAM
      ''' <summary>
      ''' VALUEDB of the second child, captioned with its table name BDMERKDTIDBER.
      ''' </summary>
      <DisplayName("BDMERKDTIDBER")>
      Public Property BDMERKDTIDBER_VALUEDB() As String
        Get
          Return [Get](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEDBColumn, value)
        End Set
      End Property 'BDMERKDTIDBER_VALUEDB
#End Region

    End Class 'BV_BDMERKIDBERRowView
#End Region

  End Class 'BV_BDMERKIDBERView
End Namespace 'PO7DataClassLibrary.BaseTypes.P6.TALA
