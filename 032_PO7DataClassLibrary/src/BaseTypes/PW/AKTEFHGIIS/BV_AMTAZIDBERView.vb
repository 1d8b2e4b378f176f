' Defines a typed data model for records under a P5AKTE parent: a parent-side table holding IDX,
' PKEY and REFPKEY, two child tables of identical shape that point back at it through REFPKEY, and
' a view that exposes chosen child columns as its own. The parent table's public constructor adds
' its columns, then creates the child tables, then links PKEY to each child's REFPKEY, and calls
' InitClass last. Each parent row reaches one child row per table through an index on REFPKEY and
' creates that child on first access, so reading AMTAZ, AMTAZDT or their _DESC properties can add
' rows. Writing AMTAZ or AMTAZDT stores one string in both VALUEDB and VALUE of the child.
' CreateView picks the view constructor from the runtime type of the parent row it receives.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Data.Collections
Imports ObroFen.Common

Namespace BaseTypes.PW.AKTEFHGIIS
 Partial Public Class BV_AMTAZIDBERView
  Inherits ObroFen.Data.Specialized.ModelView
  ''' <summary>
  ''' Each of these ten fields is a view column that forwards to the same-named column of the
  ''' AMTAZIDBER child table. They stay Nothing until CreateColumns assigns them, and the read-only
  ''' properties below hand them out unchanged.
  ''' </summary>
  Protected _AMTAZIDBER_IDColumn As ModelColumn(Of String, String)
  Protected _AMTAZIDBER_IDFICColumn As ModelColumn(Of String, String)
  Protected _AMTAZIDBER_IDQMODEColumn As ModelColumn(Of String, String)
  Protected _AMTAZIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _AMTAZIDBER_IDDBColumn As ModelColumn(Of String, String)
  Protected _AMTAZIDBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _AMTAZIDBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _AMTAZIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _AMTAZIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _AMTAZIDBER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' The same ten column names again, here forwarding to the AMTAZDTIDBER child table, so one view
  ''' row shows both children's values side by side under different prefixes.
  ''' </summary>
  Protected _AMTAZDTIDBER_IDColumn As ModelColumn(Of String, String)
  Protected _AMTAZDTIDBER_IDFICColumn As ModelColumn(Of String, String)
  Protected _AMTAZDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
  Protected _AMTAZDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _AMTAZDTIDBER_IDDBColumn As ModelColumn(Of String, String)
  Protected _AMTAZDTIDBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _AMTAZDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _AMTAZDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _AMTAZDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _AMTAZDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)


  ''' <summary>
  ''' Builds a view over the whole given table, not limited to one parent row; CreateView takes this
  ''' path when it receives no parent row. All five constructors pass the same view name.
  ''' </summary>
  Public Sub New(ByVal mt As BV_AMTAZIDBERView.BV_AMTAZIDBERTable)
   MyBase.New("P5AKTE_BV_AMTAZIDBER", mt)
  End Sub

  ''' <summary>
  ''' Limits the view to the rows that relation reaches from one P5AKTE parent row given as a row
  ''' view; the next overload accepts the same parent as a plain table row.
  ''' </summary>
  Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
   MyBase.New("P5AKTE_BV_AMTAZIDBER", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
   MyBase.New("P5AKTE_BV_AMTAZIDBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' These two overloads accept a row of this table itself, as a row view or as a plain row, so
  ''' CreateView can also build the view from a BV_AMTAZIDBER parent.
  ''' </summary>
  Public Sub New(ByVal parentRow As BV_AMTAZIDBERView.BV_AMTAZIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
   MyBase.New("P5AKTE_BV_AMTAZIDBER", parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
   MyBase.New("P5AKTE_BV_AMTAZIDBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Builds the view's twenty columns, each backed by a column of one of the two child tables. It
  ''' reads _tables by table name, so both child tables must already be registered there under
  ''' "AMTAZIDBER" and "AMTAZDTIDBER", the names their constructors pass to the base class.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
   ' CType throws InvalidCastException if the entry under either name is another table type, so
   ' renaming a child table means changing its constructor, the relation lines, the row lookups
   ' and these two keys together.
   Dim tp_AMTAZIDBER As BV_AMTAZIDBERView.AMTAZIDBERTable = CType(_tables("AMTAZIDBER"), BV_AMTAZIDBERView.AMTAZIDBERTable)
   Dim tp_AMTAZDTIDBER As BV_AMTAZIDBERView.AMTAZDTIDBERTable = CType(_tables("AMTAZDTIDBER"), BV_AMTAZIDBERView.AMTAZDTIDBERTable)

   ' View column names join source table and source column with an underscore, so VALUEDB of
   ' AMTAZIDBER becomes "AMTAZIDBER_VALUEDB" and cannot clash with AMTAZDTIDBER's VALUEDB. Only ID
   ' through VALUEDB are mapped; the child tables' PKEY, REFPKEY and IDX get no view column.
   _AMTAZIDBER_IDColumn = New ModelColumn(Of String, String)("AMTAZIDBER_ID", tp_AMTAZIDBER.IDColumn)
   ' Assigning the field before Add makes the property and the Columns entry the same object.
   Me.Columns.Add(_AMTAZIDBER_IDColumn)
   _AMTAZIDBER_IDFICColumn = New ModelColumn(Of String, String)("AMTAZIDBER_IDFIC", tp_AMTAZIDBER.IDFICColumn)
   Me.Columns.Add(_AMTAZIDBER_IDFICColumn)
   _AMTAZIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("AMTAZIDBER_IDQMODE", tp_AMTAZIDBER.IDQMODEColumn)
   Me.Columns.Add(_AMTAZIDBER_IDQMODEColumn)
   _AMTAZIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTAZIDBER_IDINFOCONDPARAM", tp_AMTAZIDBER.IDINFOCONDPARAMColumn)
   Me.Columns.Add(_AMTAZIDBER_IDINFOCONDPARAMColumn)
   _AMTAZIDBER_IDDBColumn = New ModelColumn(Of String, String)("AMTAZIDBER_IDDB", tp_AMTAZIDBER.IDDBColumn)
   Me.Columns.Add(_AMTAZIDBER_IDDBColumn)
   _AMTAZIDBER_VALUEColumn = New ModelColumn(Of String, String)("AMTAZIDBER_VALUE", tp_AMTAZIDBER.VALUEColumn)
   Me.Columns.Add(_AMTAZIDBER_VALUEColumn)
   _AMTAZIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("AMTAZIDBER_VALUEFIC", tp_AMTAZIDBER.VALUEFICColumn)
   Me.Columns.Add(_AMTAZIDBER_VALUEFICColumn)
   _AMTAZIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTAZIDBER_VALUEQMODE", tp_AMTAZIDBER.VALUEQMODEColumn)
   Me.Columns.Add(_AMTAZIDBER_VALUEQMODEColumn)
   _AMTAZIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTAZIDBER_VALUEINFOCONDPARAM", tp_AMTAZIDBER.VALUEINFOCONDPARAMColumn)
   Me.Columns.Add(_AMTAZIDBER_VALUEINFOCONDPARAMColumn)
   _AMTAZIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("AMTAZIDBER_VALUEDB", tp_AMTAZIDBER.VALUEDBColumn)
   Me.Columns.Add(_AMTAZIDBER_VALUEDBColumn)
   ' This block repeats the ten mappings in the same order for AMTAZDTIDBER, so Columns lists
   ' AMTAZIDBER's ten columns first and AMTAZDTIDBER's ten after them.
   _AMTAZDTIDBER_IDColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_ID", tp_AMTAZDTIDBER.IDColumn)
   Me.Columns.Add(_AMTAZDTIDBER_IDColumn)
   _AMTAZDTIDBER_IDFICColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_IDFIC", tp_AMTAZDTIDBER.IDFICColumn)
   Me.Columns.Add(_AMTAZDTIDBER_IDFICColumn)
   _AMTAZDTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_IDQMODE", tp_AMTAZDTIDBER.IDQMODEColumn)
   Me.Columns.Add(_AMTAZDTIDBER_IDQMODEColumn)
   _AMTAZDTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_IDINFOCONDPARAM", tp_AMTAZDTIDBER.IDINFOCONDPARAMColumn)
   Me.Columns.Add(_AMTAZDTIDBER_IDINFOCONDPARAMColumn)
   _AMTAZDTIDBER_IDDBColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_IDDB", tp_AMTAZDTIDBER.IDDBColumn)
   Me.Columns.Add(_AMTAZDTIDBER_IDDBColumn)
   _AMTAZDTIDBER_VALUEColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_VALUE", tp_AMTAZDTIDBER.VALUEColumn)
   Me.Columns.Add(_AMTAZDTIDBER_VALUEColumn)
   _AMTAZDTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_VALUEFIC", tp_AMTAZDTIDBER.VALUEFICColumn)
   Me.Columns.Add(_AMTAZDTIDBER_VALUEFICColumn)
   _AMTAZDTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_VALUEQMODE", tp_AMTAZDTIDBER.VALUEQMODEColumn)
   Me.Columns.Add(_AMTAZDTIDBER_VALUEQMODEColumn)
   _AMTAZDTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_VALUEINFOCONDPARAM", tp_AMTAZDTIDBER.VALUEINFOCONDPARAMColumn)
   Me.Columns.Add(_AMTAZDTIDBER_VALUEINFOCONDPARAMColumn)
   _AMTAZDTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("AMTAZDTIDBER_VALUEDB", tp_AMTAZDTIDBER.VALUEDBColumn)
   Me.Columns.Add(_AMTAZDTIDBER_VALUEDBColumn)

  End Sub

  ''' <summary>
  ''' Like every column property here, this returns the field exactly as CreateColumns left it;
  ''' reading it before CreateColumns has run yields Nothing.
  ''' </summary>
  Public ReadOnly Property AMTAZIDBER_IDColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZIDBER_IDColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZIDBER_IDFICColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZIDBER_IDFICColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZIDBER_IDQMODEColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZIDBER_IDINFOCONDPARAMColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZIDBER_IDDBColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZIDBER_IDDBColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZIDBER_VALUEColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZIDBER_VALUEColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZIDBER_VALUEFICColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZIDBER_VALUEQMODEColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZIDBER_VALUEINFOCONDPARAMColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZIDBER_VALUEDBColumn
   End Get
  End Property
  ''' <summary>
  ''' The AMTAZDTIDBER properties follow the same pattern, returning the columns built in the second
  ''' half of CreateColumns.
  ''' </summary>
  Public ReadOnly Property AMTAZDTIDBER_IDColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZDTIDBER_IDColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZDTIDBER_IDFICColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZDTIDBER_IDFICColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZDTIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZDTIDBER_IDQMODEColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZDTIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZDTIDBER_IDINFOCONDPARAMColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZDTIDBER_IDDBColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZDTIDBER_IDDBColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZDTIDBER_VALUEColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZDTIDBER_VALUEColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZDTIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZDTIDBER_VALUEFICColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZDTIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZDTIDBER_VALUEQMODEColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZDTIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZDTIDBER_VALUEINFOCONDPARAMColumn
   End Get
  End Property
  Public ReadOnly Property AMTAZDTIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
   Get
    Return _AMTAZDTIDBER_VALUEDBColumn
   End Get
  End Property
  ''' <summary>
  ''' Wraps an inner row in this view's row type. The CType accepts only BV_AMTAZIDBERRow, so an
  ''' inner row of any other type raises InvalidCastException here.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
   Return New BV_AMTAZIDBERView.BV_AMTAZIDBERRowView(Me, CType(innerRow, BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow))
  End Function
  ''' <summary>
  ''' Reports the same type NewRow creates; the two must be changed together.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
   Get
    Return GetType(BV_AMTAZIDBERView.BV_AMTAZIDBERRowView)
   End Get
  End Property

  Partial Public Class BV_AMTAZIDBERTable
   Inherits ObroFen.Data.Specialized.ModelTable
#Region " Column Definitions "
   ''' <summary>
   ''' IDX, PKEY and REFPKEY are this table's only columns; the data sits in the two child tables,
   ''' which point back at PKEY through their own REFPKEY.
   ''' </summary>
   Public ReadOnly IDXColumn As ModelColumn(Of Integer)
   Public ReadOnly PKEYColumn As ModelColumn(Of String)
   Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
#End Region

   ''' <summary>
   ''' Creates the columns but neither child tables nor relations. Clone uses it, so a cloned table
   ''' has these three columns and nothing under it.
   ''' </summary>
   Protected Sub New()
    MyBase.New("BV_AMTAZIDBER")
    ' ReadOnly fields can be assigned only inside a constructor, which is why both constructors
    ' repeat these three assignments rather than leaving them to AddColumns.
    IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
    PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPkey = True}
    REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

    ' AddColumns must follow the assignments, since before them the fields are Nothing; InitClass
    ' comes last in every constructor of this class.
    Me.AddColumns()
    Me.InitClass()
   End Sub

   ''' <summary>
   ''' Builds the complete table under a P5AKTE parent table: columns first, then child tables, then
   ''' the relations that need both, then InitClass.
   ''' </summary>
   Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
    MyBase.New("BV_AMTAZIDBER", parentTable)
    IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
    PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPkey = True}
    REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

    Me.AddColumns()
    Me.CreateChildTables()
    ' Relations are created only after CreateChildTables, because Me.Column looks the child tables
    ' up by name. These names must match the ones passed to the child table constructors. Each
    ' relation links this table's PKEY to a child's REFPKEY, the same pair the row properties use
    ' for their lookups.
    CreateRelation("BV_AMTAZIDBER_AMTAZIDBER", Me.Columns("PKEY"), Me.Column("AMTAZIDBER", "REFPKEY"), True)
    CreateRelation("BV_AMTAZIDBER_AMTAZDTIDBER", Me.Columns("PKEY"), Me.Column("AMTAZDTIDBER", "REFPKEY"), True)
    Me.InitClass()
   End Sub

   ''' <summary>
   ''' Returns a new table built with the protected constructor and copies over Expressions and
   ''' ExtendedProperties only; this method carries across no rows, no parent and no child tables.
   ''' </summary>
   Public Overrides Function Clone() As ObroFen.Data.ModelTable
    Dim cln As ObroFen.Data.ModelTable = New BV_AMTAZIDBERView.BV_AMTAZIDBERTable()
    Me.Expressions.CopyTo(cln.Expressions)
    Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
    Return cln
   End Function

   ''' <summary>
   ''' Adds the three columns in the order IDX, PKEY, REFPKEY; each constructor calls it once, right
   ''' after assigning the fields.
   ''' </summary>
   Protected Sub AddColumns()
    Me.Columns.Add(IDXColumn)
    Me.Columns.Add(PKEYColumn)
    Me.Columns.Add(REFPKEYColumn)
   End Sub

   ''' <summary>
   ''' Constructing each child table with Me as its parent is the whole effect; the locals are never
   ''' read afterwards, and the tables are later found by name through Me.Column and
   ''' GetSafeChildTableProperties. Because this is Overridable, an override must still produce
   ''' tables named "AMTAZIDBER" and "AMTAZDTIDBER", or the relation lines in the public constructor
   ''' cannot find their columns.
   ''' </summary>
   Protected Overridable Sub CreateChildTables()
    Dim tp_AMTAZIDBER As New BV_AMTAZIDBERView.AMTAZIDBERTable(Me)
    Dim tp_AMTAZDTIDBER As New BV_AMTAZIDBERView.AMTAZDTIDBERTable(Me)
   End Sub

   ''' <summary>
   ''' Picks the view constructor from the runtime type of parentRow. The checks run in order and
   ''' the first match wins.
   ''' </summary>
   Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
    ' No parent row means a view over this whole table rather than over the rows of one parent.
    If parentRow Is Nothing Then
     Return New BV_AMTAZIDBERView(Me)
    End If

    ' Each branch casts to the type it just tested so the compiler binds the constructor overload
    ' for that type; parentRelation is passed through unchanged.
    If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
     Return New BV_AMTAZIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
    End If

    If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
     Return New BV_AMTAZIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
    End If


    If TypeOf parentRow Is BV_AMTAZIDBERView.BV_AMTAZIDBERRowView Then
     Return New BV_AMTAZIDBERView(CType(parentRow, BV_AMTAZIDBERView.BV_AMTAZIDBERRowView), parentRelation)
    End If

    If TypeOf parentRow Is BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow Then
     Return New BV_AMTAZIDBERView(CType(parentRow, BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow), parentRelation)
    End If

    ' A parent row of any other type goes to the base class's CreateView.
    Return MyBase.CreateView(parentRelation, parentRow)
   End Function

   ''' <summary>
   ''' Seeds the primary-key column of a fresh row with its RowIdentifier, so a row has a key before
   ''' any caller assigns one.
   ''' </summary>
   Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
    result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
    Return result
   End Function
   ''' <summary>
   ''' Every new row passes through InitRow before it is returned. Nothing in this method adds the
   ''' row to the table; the child-row getters below call AddRow after NewRow for that.
   ''' </summary>
   Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
    Return InitRow(New BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow(Me))
   End Function
   Public Overrides ReadOnly Property RowType() As System.Type
    Get
     Return GetType(BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow)
    End Get
   End Property
   ''' <summary>
   ''' Reports kind 1, while both child tables report 2. The literal is cast straight to
   ''' enumTableKind, so it must keep matching that enum's member values.
   ''' </summary>
   Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
    Get
     Return CType(1, PatConstants.enumTableKind)
    End Get
   End Property

   Partial Public Class BV_AMTAZIDBERRow
    Inherits ObroFen.Data.ModelRow
    Public Sub New(ByVal table As BV_AMTAZIDBERView.BV_AMTAZIDBERTable)
     MyBase.New(table)
    End Sub

#Region " Property Definitions "
    ''' <summary>
    ''' Each typed property reads or writes through [Get] or [Set] with the matching column field of
    ''' the owning table. The cast of _container assumes the row belongs to a BV_AMTAZIDBERTable, as
    ''' rows made by this table's NewRow do.
    ''' </summary>
    Public Property IDX() As Integer
     Get
      Return [Get](Of Integer)(CType(_container, BV_AMTAZIDBERView.BV_AMTAZIDBERTable).IDXColumn)
     End Get
     Set(ByVal value As Integer)
      [Set](Of Integer)(CType(_container, BV_AMTAZIDBERView.BV_AMTAZIDBERTable).IDXColumn, value)
     End Set
    End Property
    ''' <summary>
    ''' Both child-row getters search for children whose REFPKEY equals this value, so the pairing
    ''' with existing children holds only while their REFPKEY matches the current PKEY.
    ''' </summary>
    Public Property PKEY() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.BV_AMTAZIDBERTable).PKEYColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.BV_AMTAZIDBERTable).PKEYColumn, value)
     End Set
    End Property
    Public Property REFPKEY() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.BV_AMTAZIDBERTable).REFPKEYColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.BV_AMTAZIDBERTable).REFPKEYColumn, value)
     End Set
    End Property

    ''' <summary>
    ''' Returns this row's single AMTAZIDBER child, creating and adding it when none exists, so even
    ''' a read can add a row to the child table. Example: a row with PKEY "P1" and no child gets a
    ''' new child with a fresh GUID key and REFPKEY "P1"; a row that already has a child gets that
    ''' child back.
    ''' </summary>
    Public ReadOnly Property AMTAZIDBER_Row As BV_AMTAZIDBERView.AMTAZIDBERTable.AMTAZIDBERRow
     Get
      ' The name must match the one the child table was constructed with.
      Dim tp_container As BV_AMTAZIDBERView.AMTAZIDBERTable = Me.GetSafeChildTableProperties("AMTAZIDBER")
      ' The lookup goes through the child table's index on REFPKEY rather than scanning rows,
      ' keyed by this row's PKEY.
      Dim rwc As ObroFen.Data.Collections.ModelRowCollection = tp_container.IndexContainer.GetIndex(tp_container.REFPKEYColumn).Rows(PKEY)
      Dim res As BV_AMTAZIDBERView.AMTAZIDBERTable.AMTAZIDBERRow
      ' If several children share this REFPKEY, only the first in the collection is used; the
      ' others are never reached through this property.
      If rwc.Count <> 0 Then
       res = CType(rwc.Item(0), BV_AMTAZIDBERView.AMTAZIDBERTable.AMTAZIDBERRow)
      Else
       res = CType(tp_container.NewRow(), BV_AMTAZIDBERView.AMTAZIDBERTable.AMTAZIDBERRow)
       ' The new child's PKEY is set to a GUID in "N" format, 32 hex digits with no hyphens,
       ' replacing whatever InitRow put there.
       res.PKEY = System.Guid.NewGuid.ToString("N")
       ' REFPKEY ties the child to this row; it is the value the index lookup above searches for.
       res.REFPKEY = Me.PKEY
       ' AddRow puts the new child into the table, where later REFPKEY lookups search.
       tp_container.AddRow(res)
      End If

      Return res
     End Get
    End Property
    ''' <summary>
    ''' Reads and writes VALUEDB of the AMTAZIDBER child, creating the child first if absent, so
    ''' even the getter can add a row.
    ''' </summary>
    Public Property AMTAZ As String
     Get
      Return AMTAZIDBER_Row.VALUEDB
     End Get
     Set(ByVal value As String)
      ' With evaluates AMTAZIDBER_Row once, so the setter performs a single lookup, or a single
      ' creation, for both assignments.
      With AMTAZIDBER_Row
       ' Nothing is written when CommonFunctions.Compare.String reports VALUEDB equal to the new
       ' value. Example: with VALUEDB "A" and VALUE "Text", setting "A" changes neither, so
       ' AMTAZ_DESC still returns "Text"; setting "B" makes both columns "B".
       If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
        .VALUEDB = value
        ' VALUE receives the same string as VALUEDB, so right after a change AMTAZ and AMTAZ_DESC
        ' agree until VALUE is written some other way.
        .VALUE = value
       End If
      End With
     End Set
    End Property
    ''' <summary>
    ''' Returns the child's VALUE column; like AMTAZ it goes through AMTAZIDBER_Row and so may
    ''' create the child row.
    ''' </summary>
    Public ReadOnly Property AMTAZ_DESC As String
     Get
      Return AMTAZIDBER_Row.VALUE
     End Get
    End Property

    ''' <summary>
    ''' Same get-or-create lookup as AMTAZIDBER_Row, against the AMTAZDTIDBER child table: the first
    ''' child whose REFPKEY equals PKEY, otherwise a new child with a GUID key that is added to that
    ''' table.
    ''' </summary>
    Public ReadOnly Property AMTAZDTIDBER_Row As BV_AMTAZIDBERView.AMTAZDTIDBERTable.AMTAZDTIDBERRow
     Get
      Dim tp_container As BV_AMTAZIDBERView.AMTAZDTIDBERTable = Me.GetSafeChildTableProperties("AMTAZDTIDBER")
      Dim rwc As ObroFen.Data.Collections.ModelRowCollection = tp_container.IndexContainer.GetIndex(tp_container.REFPKEYColumn).Rows(PKEY)
      Dim res As BV_AMTAZIDBERView.AMTAZDTIDBERTable.AMTAZDTIDBERRow
      If rwc.Count <> 0 Then
       res = CType(rwc.Item(0), BV_AMTAZIDBERView.AMTAZDTIDBERTable.AMTAZDTIDBERRow)
      Else
       res = CType(tp_container.NewRow(), BV_AMTAZIDBERView.AMTAZDTIDBERTable.AMTAZDTIDBERRow)
       res.PKEY = System.Guid.NewGuid.ToString("N")
       res.REFPKEY = Me.PKEY
       tp_container.AddRow(res)
      End If

      Return res
     End Get
    End Property
    ''' <summary>
    ''' Mirrors AMTAZ for the AMTAZDTIDBER child: the getter returns VALUEDB, and the setter writes
    ''' the value to VALUEDB and VALUE only when Compare.String finds it different from VALUEDB.
    ''' </summary>
    Public Property AMTAZDT As String
     Get
      Return AMTAZDTIDBER_Row.VALUEDB
     End Get
     Set(ByVal value As String)
      With AMTAZDTIDBER_Row
       If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
        .VALUEDB = value
        .VALUE = value
       End If
      End With
     End Set
    End Property
    ''' <summary>
    ''' VALUE of the AMTAZDTIDBER child, reached through the same get-or-create path.
    ''' </summary>
    Public ReadOnly Property AMTAZDT_DESC As String
     Get
      Return AMTAZDTIDBER_Row.VALUE
     End Get
    End Property

#End Region

   End Class

  End Class

  Partial Public Class AMTAZIDBERTable
   Inherits ObroFen.Data.Specialized.ModelTable
#Region " Column Definitions "
   ''' <summary>
   ''' A child table with PKEY, REFPKEY, IDX and ten string columns; REFPKEY holds the PKEY of the
   ''' owning BV_AMTAZIDBER row, and ID through VALUEDB are the columns the view forwards.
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
#End Region

   ''' <summary>
   ''' Used by Clone; builds the same columns with no parent table.
   ''' </summary>
   Protected Sub New()
    MyBase.New("AMTAZIDBER")
    PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPkey = True}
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
   ''' Constructed by the parent table's CreateChildTables with that table as parentTable; the name
   ''' "AMTAZIDBER" passed here is the one the relations, the view's CreateColumns and the row
   ''' lookup rely on.
   ''' </summary>
   Public Sub New(ByVal parentTable As BV_AMTAZIDBERView.BV_AMTAZIDBERTable)
    MyBase.New("AMTAZIDBER", parentTable)
    PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPkey = True}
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
   ''' Copies only Expressions and ExtendedProperties into a table from the protected constructor,
   ''' so the clone has no parent and none of this table's rows.
   ''' </summary>
   Public Overrides Function Clone() As ObroFen.Data.ModelTable
    Dim cln As ObroFen.Data.ModelTable = New BV_AMTAZIDBERView.AMTAZIDBERTable()
    Me.Expressions.CopyTo(cln.Expressions)
    Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
    Return cln
   End Function

   ''' <summary>
   ''' Column order here starts with PKEY and REFPKEY, unlike the parent table, which starts with
   ''' IDX.
   ''' </summary>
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
   ''' Seeds the primary-key column with the row's RowIdentifier; AMTAZIDBER_Row then assigns PKEY a
   ''' GUID explicitly.
   ''' </summary>
   Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
    result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
    Return result
   End Function
   ''' <summary>
   ''' Returns a row that is initialised but not added by this method; AMTAZIDBER_Row adds it with
   ''' AddRow.
   ''' </summary>
   Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
    Return InitRow(New BV_AMTAZIDBERView.AMTAZIDBERTable.AMTAZIDBERRow(Me))
   End Function
   Public Overrides ReadOnly Property RowType() As System.Type
    Get
     Return GetType(BV_AMTAZIDBERView.AMTAZIDBERTable.AMTAZIDBERRow)
    End Get
   End Property
   ''' <summary>
   ''' Both child tables report kind 2, against 1 for their parent table.
   ''' </summary>
   Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
    Get
     Return CType(2, PatConstants.enumTableKind)
    End Get
   End Property

   Partial Public Class AMTAZIDBERRow
    Inherits ObroFen.Data.ModelRow
    Public Sub New(ByVal table As BV_AMTAZIDBERView.AMTAZIDBERTable)
     MyBase.New(table)
    End Sub

#Region " Property Definitions "
    ''' <summary>
    ''' Accessors go through [Get] and [Set] with this table's column fields; the cast requires the
    ''' row to belong to an AMTAZIDBERTable.
    ''' </summary>
    Public Property PKEY() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).PKEYColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).PKEYColumn, value)
     End Set
    End Property
    Public Property REFPKEY() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).REFPKEYColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).REFPKEYColumn, value)
     End Set
    End Property
    Public Property IDX() As Integer
     Get
      Return [Get](Of Integer)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).IDXColumn)
     End Get
     Set(ByVal value As Integer)
      [Set](Of Integer)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).IDXColumn, value)
     End Set
    End Property
    Public Property ID() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).IDColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).IDColumn, value)
     End Set
    End Property
    Public Property IDFIC() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).IDFICColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).IDFICColumn, value)
     End Set
    End Property
    Public Property IDQMODE() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).IDQMODEColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).IDQMODEColumn, value)
     End Set
    End Property
    Public Property IDINFOCONDPARAM() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).IDINFOCONDPARAMColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).IDINFOCONDPARAMColumn, value)
     End Set
    End Property
    Public Property IDDB() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).IDDBColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).IDDBColumn, value)
     End Set
    End Property
    ''' <summary>
    ''' The parent row's AMTAZ setter writes this column together with VALUEDB, and AMTAZ_DESC reads
    ''' it.
    ''' </summary>
    Public Property VALUE() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).VALUEColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).VALUEColumn, value)
     End Set
    End Property
    Public Property VALUEFIC() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).VALUEFICColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).VALUEFICColumn, value)
     End Set
    End Property
    Public Property VALUEQMODE() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).VALUEQMODEColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).VALUEQMODEColumn, value)
     End Set
    End Property
    Public Property VALUEINFOCONDPARAM() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).VALUEINFOCONDPARAMColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).VALUEINFOCONDPARAMColumn, value)
     End Set
    End Property
    ''' <summary>
    ''' The parent row's AMTAZ getter returns this column, and its setter compares against it before
    ''' writing.
    ''' </summary>
    Public Property VALUEDB() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).VALUEDBColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZIDBERTable).VALUEDBColumn, value)
     End Set
    End Property
#End Region

   End Class

  End Class

  Partial Public Class AMTAZDTIDBERTable
   Inherits ObroFen.Data.Specialized.ModelTable
#Region " Column Definitions "
   ''' <summary>
   ''' Same shape as AMTAZIDBERTable: REFPKEY holds the owning BV_AMTAZIDBER row's PKEY, and ID
   ''' through VALUEDB feed the view's AMTAZDTIDBER_ columns.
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
#End Region

   ''' <summary>
   ''' Used by Clone; builds the columns with no parent table.
   ''' </summary>
   Protected Sub New()
    MyBase.New("AMTAZDTIDBER")
    PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPkey = True}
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
   ''' Created by the parent's CreateChildTables; the name "AMTAZDTIDBER" must match the relation,
   ''' CreateColumns and AMTAZDTIDBER_Row lookups.
   ''' </summary>
   Public Sub New(ByVal parentTable As BV_AMTAZIDBERView.BV_AMTAZIDBERTable)
    MyBase.New("AMTAZDTIDBER", parentTable)
    PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPkey = True}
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
   ''' Carries over Expressions and ExtendedProperties only; no rows and no parent.
   ''' </summary>
   Public Overrides Function Clone() As ObroFen.Data.ModelTable
    Dim cln As ObroFen.Data.ModelTable = New BV_AMTAZIDBERView.AMTAZDTIDBERTable()
    Me.Expressions.CopyTo(cln.Expressions)
    Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
    Return cln
   End Function

   ''' <summary>
   ''' Same column order as AMTAZIDBERTable, PKEY and REFPKEY first.
   ''' </summary>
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
   ''' Seeds the primary-key column from RowIdentifier; AMTAZDTIDBER_Row then overwrites PKEY with a
   ''' GUID.
   ''' </summary>
   Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
    result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
    Return result
   End Function
   Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
    Return InitRow(New BV_AMTAZIDBERView.AMTAZDTIDBERTable.AMTAZDTIDBERRow(Me))
   End Function
   Public Overrides ReadOnly Property RowType() As System.Type
    Get
     Return GetType(BV_AMTAZIDBERView.AMTAZDTIDBERTable.AMTAZDTIDBERRow)
    End Get
   End Property
   ''' <summary>
   ''' Kind 2, the same as AMTAZIDBERTable.
   ''' </summary>
   Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
    Get
     Return CType(2, PatConstants.enumTableKind)
    End Get
   End Property

   Partial Public Class AMTAZDTIDBERRow
    Inherits ObroFen.Data.ModelRow
    Public Sub New(ByVal table As BV_AMTAZIDBERView.AMTAZDTIDBERTable)
     MyBase.New(table)
    End Sub

#Region " Property Definitions "
    ''' <summary>
    ''' Accessors cast _container to AMTAZDTIDBERTable, so they work only for rows of that table.
    ''' </summary>
    Public Property PKEY() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).PKEYColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).PKEYColumn, value)
     End Set
    End Property
    Public Property REFPKEY() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).REFPKEYColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).REFPKEYColumn, value)
     End Set
    End Property
    Public Property IDX() As Integer
     Get
      Return [Get](Of Integer)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).IDXColumn)
     End Get
     Set(ByVal value As Integer)
      [Set](Of Integer)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).IDXColumn, value)
     End Set
    End Property
    Public Property ID() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).IDColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).IDColumn, value)
     End Set
    End Property
    Public Property IDFIC() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).IDFICColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).IDFICColumn, value)
     End Set
    End Property
    Public Property IDQMODE() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).IDQMODEColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).IDQMODEColumn, value)
     End Set
    End Property
    Public Property IDINFOCONDPARAM() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).IDINFOCONDPARAMColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).IDINFOCONDPARAMColumn, value)
     End Set
    End Property
    Public Property IDDB() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).IDDBColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).IDDBColumn, value)
     End Set
    End Property
    ''' <summary>
    ''' Written together with VALUEDB by the parent's AMTAZDT setter and read by AMTAZDT_DESC.
    ''' </summary>
    Public Property VALUE() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).VALUEColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).VALUEColumn, value)
     End Set
    End Property
    Public Property VALUEFIC() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).VALUEFICColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).VALUEFICColumn, value)
     End Set
    End Property
    Public Property VALUEQMODE() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).VALUEQMODEColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).VALUEQMODEColumn, value)
     End Set
    End Property
    Public Property VALUEINFOCONDPARAM() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).VALUEINFOCONDPARAMColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
     End Set
    End Property
    ''' <summary>
    ''' Read by the parent's AMTAZDT getter, and compared against before AMTAZDT writes.
    ''' </summary>
    Public Property VALUEDB() As String
     Get
      Return [Get](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).VALUEDBColumn)
     End Get
     Set(ByVal value As String)
      [Set](Of String)(CType(_container, BV_AMTAZIDBERView.AMTAZDTIDBERTable).VALUEDBColumn, value)
     End Set
    End Property
#End Region

   End Class

  End Class
 End Class
End Namespace
