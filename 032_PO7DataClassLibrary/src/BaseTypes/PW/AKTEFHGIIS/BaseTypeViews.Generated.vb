' Defines a typed, three-level data model for a BV_VERWEIIDBER record. The model has a parent
' table whose rows carry only IDX, PKEY and REFPKEY, and three child tables (VERWEIIDBER,
' VERWEIBEMIDBER, VERWEIIPCIDBER) that share one thirteen-column layout. A flat view exposes ten
' columns from each child table as one row. A child belongs to a parent when its REFPKEY equals
' the parent's PKEY, and the public parent-table constructor registers one relation per child
' table on that pair. The parent row's find-or-create getters locate or add that child, and its
' VERWEI, VERWEIBEM and VERWEIIPC properties read and write the child's VALUEDB, mirroring changes
' into VALUE. The view builds its columns from the child tables it finds by name, and wraps each
' inner row in a BV_VERWEIIDBERRowView whose properties go through those columns; every type here
' is nested in BV_VERWEIIDBERView.
Imports PatConstants
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTEFHGIIS

''' BV-VERWEIIDBER view.
Partial Public Class BV_VERWEIIDBERView
	Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' View column fields, ten per child table, each block in the order ID, IDFIC, IDQMODE,
	''' IDINFOCONDPARAM, IDDB, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. Each field
	''' stays Nothing until CreateColumns assigns it, so the read-only properties below and every
	''' row view accessor see Nothing if used before CreateColumns has run.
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
	''' Second block of ten, fed from the VERWEIBEMIDBER child table, which CreateColumns holds in
	''' rt4.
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
	''' Third block of ten, fed from the VERWEIIPCIDBER child table, which CreateColumns holds in
	''' rt9.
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

	''' <summary>Initializes a new instance of the <see cref="BV_VERWEIIDBERView" /> class.</summary>
	Public Sub New(ByVal mt As BV_VERWEIIDBERTable)
		' All five constructors pass the same view name, so the overloads differ only in what the
		' view is anchored to. This one takes the whole table and has no parent row and no
		' relation.
		MyBase.New("P5AKTE_BV_VERWEIIDBER", mt)
	End Sub

	''' <summary>Initializes a new instance of the <see cref="BV_VERWEIIDBERView" /> class.</summary>
	Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
		' Anchors the view to a parent P5AKTE row, given as its row view. The relation argument is
		' handed to the base class unchanged.
		MyBase.New("P5AKTE_BV_VERWEIIDBER", parentRow, relation)
	End Sub

	''' <summary>Initializes a new instance of the <see cref="BV_VERWEIIDBERView" /> class.</summary>
	Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
		' Same as the overload above, but takes the P5AKTE table row itself. CreateView chooses
		' between these two by the runtime type of the parent row.
		MyBase.New("P5AKTE_BV_VERWEIIDBER", parentRow, relation)
	End Sub

	''' <summary>Initializes a new instance of the <see cref="BV_VERWEIIDBERView" /> class.</summary>
	Public Sub New(ByVal parentRow As BV_VERWEIIDBERRowView, ByVal relation As ModelRelation)
		' Overload for a parent that is itself a BV_VERWEIIDBER row view. CreateView reaches it
		' when the parent row has exactly that type.
		MyBase.New("P5AKTE_BV_VERWEIIDBER", parentRow, relation)
	End Sub

	''' <summary>Initializes a new instance of the <see cref="BV_VERWEIIDBERView" /> class.</summary>
	Public Sub New(ByVal parentRow As BV_VERWEIIDBERTable.BV_VERWEIIDBERRow, ByVal relation As ModelRelation)
		' Overload for the raw BV_VERWEIIDBER table row. Together the four parent-row overloads
		' cover every row type that CreateView tests for by name.
		MyBase.New("P5AKTE_BV_VERWEIIDBER", parentRow, relation)
	End Sub

	''' <summary>Create all columns.</summary>
	Protected Overrides Sub CreateColumns()
		' _tables is cast to a PeerToPeerDictionary, and each child table is fetched by a key
		' equal to the name its constructor passes to MyBase.New. DirectCast throws
		' InvalidCastException if the dictionary or the fetched entry has another type, so
		' CreateColumns depends on all three child tables having been registered under these exact
		' names.
		Dim rt1 As VERWEIIDBERTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("VERWEIIDBER"), VERWEIIDBERTable)
		' rt4 is the VERWEIBEMIDBER table, and its ten string columns feed the second block of
		' view columns.
		Dim rt4 As VERWEIBEMIDBERTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("VERWEIBEMIDBER"), VERWEIBEMIDBERTable)
		' rt9 is the VERWEIIPCIDBER table, and it feeds the third block of view columns.
		Dim rt9 As VERWEIIPCIDBERTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("VERWEIIPCIDBER"), VERWEIIPCIDBERTable)

		' Each view column is named as the child table name, an underscore and the source column
		' name; for example, VERWEIIDBER plus ID gives VERWEIIDBER_ID. The column points at that
		' source column on the child table. The two trailing arguments are Nothing for all thirty
		' columns built here.
		_VERWEIIDBER_IDColumn = New ModelColumn(Of String, String)("VERWEIIDBER_ID", rt1.IDColumn, Nothing, Nothing)
		' Columns are added in the same order as the fields are declared, ten per child table and
		' thirty in all. The row view properties reach them through the fields, not by position.
		Columns.Add(_VERWEIIDBER_IDColumn)

		_VERWEIIDBER_IDFICColumn = New ModelColumn(Of String, String)("VERWEIIDBER_IDFIC", rt1.IDFICColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIDBER_IDFICColumn)

		_VERWEIIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VERWEIIDBER_IDQMODE", rt1.IDQMODEColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIDBER_IDQMODEColumn)

		_VERWEIIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWEIIDBER_IDINFOCONDPARAM", rt1.IDINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIDBER_IDINFOCONDPARAMColumn)

		_VERWEIIDBER_IDDBColumn = New ModelColumn(Of String, String)("VERWEIIDBER_IDDB", rt1.IDDBColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIDBER_IDDBColumn)

		' The child's VALUE column appears in the view as VERWEIIDBER_VALUE, and the row view
		' gives it the display name VERWEIIDBER_DESC.
		_VERWEIIDBER_VALUEColumn = New ModelColumn(Of String, String)("VERWEIIDBER_VALUE", rt1.VALUEColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIDBER_VALUEColumn)

		_VERWEIIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VERWEIIDBER_VALUEFIC", rt1.VALUEFICColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIDBER_VALUEFICColumn)

		_VERWEIIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERWEIIDBER_VALUEQMODE", rt1.VALUEQMODEColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIDBER_VALUEQMODEColumn)

		_VERWEIIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWEIIDBER_VALUEINFOCONDPARAM", rt1.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIDBER_VALUEINFOCONDPARAMColumn)

		' VALUEDB closes the VERWEIIDBER block. It is the same child column that the table row's
		' VERWEI property reads and writes, and the row view shows it under the bare name
		' VERWEIIDBER.
		_VERWEIIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VERWEIIDBER_VALUEDB", rt1.VALUEDBColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIDBER_VALUEDBColumn)

		' Start of the VERWEIBEMIDBER block, built from rt4 with the same ten source columns and
		' the same naming scheme as the block above.
		_VERWEIBEMIDBER_IDColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_ID", rt4.IDColumn, Nothing, Nothing)
		Columns.Add(_VERWEIBEMIDBER_IDColumn)

		_VERWEIBEMIDBER_IDFICColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_IDFIC", rt4.IDFICColumn, Nothing, Nothing)
		Columns.Add(_VERWEIBEMIDBER_IDFICColumn)

		_VERWEIBEMIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_IDQMODE", rt4.IDQMODEColumn, Nothing, Nothing)
		Columns.Add(_VERWEIBEMIDBER_IDQMODEColumn)

		_VERWEIBEMIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_IDINFOCONDPARAM", rt4.IDINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_VERWEIBEMIDBER_IDINFOCONDPARAMColumn)

		_VERWEIBEMIDBER_IDDBColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_IDDB", rt4.IDDBColumn, Nothing, Nothing)
		Columns.Add(_VERWEIBEMIDBER_IDDBColumn)

		' VALUE of the VERWEIBEMIDBER child, which the table row exposes as VERWEIBEM_DESC.
		_VERWEIBEMIDBER_VALUEColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_VALUE", rt4.VALUEColumn, Nothing, Nothing)
		Columns.Add(_VERWEIBEMIDBER_VALUEColumn)

		_VERWEIBEMIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_VALUEFIC", rt4.VALUEFICColumn, Nothing, Nothing)
		Columns.Add(_VERWEIBEMIDBER_VALUEFICColumn)

		_VERWEIBEMIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_VALUEQMODE", rt4.VALUEQMODEColumn, Nothing, Nothing)
		Columns.Add(_VERWEIBEMIDBER_VALUEQMODEColumn)

		_VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_VALUEINFOCONDPARAM", rt4.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn)

		' VALUEDB of the VERWEIBEMIDBER child, the column behind the table row's VERWEIBEM
		' property.
		_VERWEIBEMIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VERWEIBEMIDBER_VALUEDB", rt4.VALUEDBColumn, Nothing, Nothing)
		Columns.Add(_VERWEIBEMIDBER_VALUEDBColumn)

		' Start of the VERWEIIPCIDBER block, built from rt9 in the same way.
		_VERWEIIPCIDBER_IDColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_ID", rt9.IDColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIPCIDBER_IDColumn)

		_VERWEIIPCIDBER_IDFICColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_IDFIC", rt9.IDFICColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIPCIDBER_IDFICColumn)

		_VERWEIIPCIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_IDQMODE", rt9.IDQMODEColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIPCIDBER_IDQMODEColumn)

		_VERWEIIPCIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_IDINFOCONDPARAM", rt9.IDINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIPCIDBER_IDINFOCONDPARAMColumn)

		_VERWEIIPCIDBER_IDDBColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_IDDB", rt9.IDDBColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIPCIDBER_IDDBColumn)

		' VALUE of the VERWEIIPCIDBER child, which the table row exposes as VERWEIIPC_DESC.
		_VERWEIIPCIDBER_VALUEColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_VALUE", rt9.VALUEColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIPCIDBER_VALUEColumn)

		_VERWEIIPCIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_VALUEFIC", rt9.VALUEFICColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIPCIDBER_VALUEFICColumn)

		_VERWEIIPCIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_VALUEQMODE", rt9.VALUEQMODEColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIPCIDBER_VALUEQMODEColumn)

		_VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_VALUEINFOCONDPARAM", rt9.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn)

		' Last column added. After this the view holds thirty columns, and every field declared
		' above is set.
		_VERWEIIPCIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VERWEIIPCIDBER_VALUEDB", rt9.VALUEDBColumn, Nothing, Nothing)
		Columns.Add(_VERWEIIPCIDBER_VALUEDBColumn)
	End Sub

	''' <summary>Gets VERWEIIDBER_ID column.</summary>
	Public ReadOnly Property VERWEIIDBER_IDColumn As ModelColumn(Of String, String)
		Get
			' Returns the field that CreateColumns set. BV_VERWEIIDBERRowView passes this column
			' to its Get and Set calls, so row view access goes through the view column and not
			' the child table's column directly.
			Return _VERWEIIDBER_IDColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIDBER_IDFIC column.</summary>
	Public ReadOnly Property VERWEIIDBER_IDFICColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIIDBER_IDFICColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIDBER_IDQMODE column.</summary>
	Public ReadOnly Property VERWEIIDBER_IDQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIIDBER_IDQMODEColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIDBER_IDINFOCONDPARAM column.</summary>
	Public ReadOnly Property VERWEIIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIIDBER_IDINFOCONDPARAMColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIDBER_IDDB column.</summary>
	Public ReadOnly Property VERWEIIDBER_IDDBColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIIDBER_IDDBColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIDBER_VALUE column.</summary>
	Public ReadOnly Property VERWEIIDBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			' Backs the row view property VERWEIIDBER_VALUE, which is displayed as
			' VERWEIIDBER_DESC.
			Return _VERWEIIDBER_VALUEColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIDBER_VALUEFIC column.</summary>
	Public ReadOnly Property VERWEIIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIIDBER_VALUEFICColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIDBER_VALUEQMODE column.</summary>
	Public ReadOnly Property VERWEIIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIIDBER_VALUEQMODEColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIDBER_VALUEINFOCONDPARAM column.</summary>
	Public ReadOnly Property VERWEIIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIIDBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIDBER_VALUEDB column.</summary>
	Public ReadOnly Property VERWEIIDBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			' Backs the row view property VERWEIIDBER_VALUEDB, which is displayed as VERWEIIDBER.
			Return _VERWEIIDBER_VALUEDBColumn
		End Get
	End Property

	''' <summary>Gets VERWEIBEMIDBER_ID column.</summary>
	Public ReadOnly Property VERWEIBEMIDBER_IDColumn As ModelColumn(Of String, String)
		Get
			' First accessor of the VERWEIBEMIDBER block. The remaining accessors follow the field
			' order.
			Return _VERWEIBEMIDBER_IDColumn
		End Get
	End Property

	''' <summary>Gets VERWEIBEMIDBER_IDFIC column.</summary>
	Public ReadOnly Property VERWEIBEMIDBER_IDFICColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIBEMIDBER_IDFICColumn
		End Get
	End Property

	''' <summary>Gets VERWEIBEMIDBER_IDQMODE column.</summary>
	Public ReadOnly Property VERWEIBEMIDBER_IDQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIBEMIDBER_IDQMODEColumn
		End Get
	End Property

	''' <summary>Gets VERWEIBEMIDBER_IDINFOCONDPARAM column.</summary>
	Public ReadOnly Property VERWEIBEMIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIBEMIDBER_IDINFOCONDPARAMColumn
		End Get
	End Property

	''' <summary>Gets VERWEIBEMIDBER_IDDB column.</summary>
	Public ReadOnly Property VERWEIBEMIDBER_IDDBColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIBEMIDBER_IDDBColumn
		End Get
	End Property

	''' <summary>Gets VERWEIBEMIDBER_VALUE column.</summary>
	Public ReadOnly Property VERWEIBEMIDBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			' Backs VERWEIBEMIDBER_VALUE, which the row view displays as VERWEIBEMIDBER_DESC.
			Return _VERWEIBEMIDBER_VALUEColumn
		End Get
	End Property

	''' <summary>Gets VERWEIBEMIDBER_VALUEFIC column.</summary>
	Public ReadOnly Property VERWEIBEMIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIBEMIDBER_VALUEFICColumn
		End Get
	End Property

	''' <summary>Gets VERWEIBEMIDBER_VALUEQMODE column.</summary>
	Public ReadOnly Property VERWEIBEMIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIBEMIDBER_VALUEQMODEColumn
		End Get
	End Property

	''' <summary>Gets VERWEIBEMIDBER_VALUEINFOCONDPARAM column.</summary>
	Public ReadOnly Property VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	''' <summary>Gets VERWEIBEMIDBER_VALUEDB column.</summary>
	Public ReadOnly Property VERWEIBEMIDBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			' Backs VERWEIBEMIDBER_VALUEDB, which the row view displays as VERWEIBEMIDBER.
			Return _VERWEIBEMIDBER_VALUEDBColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIPCIDBER_ID column.</summary>
	Public ReadOnly Property VERWEIIPCIDBER_IDColumn As ModelColumn(Of String, String)
		Get
			' First accessor of the VERWEIIPCIDBER block.
			Return _VERWEIIPCIDBER_IDColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIPCIDBER_IDFIC column.</summary>
	Public ReadOnly Property VERWEIIPCIDBER_IDFICColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIIPCIDBER_IDFICColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIPCIDBER_IDQMODE column.</summary>
	Public ReadOnly Property VERWEIIPCIDBER_IDQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIIPCIDBER_IDQMODEColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIPCIDBER_IDINFOCONDPARAM column.</summary>
	Public ReadOnly Property VERWEIIPCIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIIPCIDBER_IDINFOCONDPARAMColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIPCIDBER_IDDB column.</summary>
	Public ReadOnly Property VERWEIIPCIDBER_IDDBColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIIPCIDBER_IDDBColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIPCIDBER_VALUE column.</summary>
	Public ReadOnly Property VERWEIIPCIDBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			' Backs VERWEIIPCIDBER_VALUE, which the row view displays as VERWEIIPCIDBER_DESC.
			Return _VERWEIIPCIDBER_VALUEColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIPCIDBER_VALUEFIC column.</summary>
	Public ReadOnly Property VERWEIIPCIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIIPCIDBER_VALUEFICColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIPCIDBER_VALUEQMODE column.</summary>
	Public ReadOnly Property VERWEIIPCIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIIPCIDBER_VALUEQMODEColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIPCIDBER_VALUEINFOCONDPARAM column.</summary>
	Public ReadOnly Property VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	''' <summary>Gets VERWEIIPCIDBER_VALUEDB column.</summary>
	Public ReadOnly Property VERWEIIPCIDBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			' Backs VERWEIIPCIDBER_VALUEDB, which the row view displays as VERWEIIPCIDBER.
			Return _VERWEIIPCIDBER_VALUEDBColumn
		End Get
	End Property

	''' <summary>Creates a new row.</summary>
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		' The inner row is cast to BV_VERWEIIDBERTable.BV_VERWEIIDBERRow, and DirectCast throws
		' InvalidCastException for any other row type. Me is passed as the view. The row view
		' accessors cast _container to BV_VERWEIIDBERView, so they expect this view to be that
		' container.
		Return New BV_VERWEIIDBERRowView(Me, DirectCast(innerRow, BV_VERWEIIDBERTable.BV_VERWEIIDBERRow))
	End Function

	''' <summary>Gets a <see cref="System.Type" /> instance that represents the type that this instance handles.</summary>
	Public Overrides ReadOnly Property RowType As Type
		Get
			' Reports the wrapper type that NewRow creates, not the table row type that
			' BV_VERWEIIDBERTable reports.
			Return GetType(BV_VERWEIIDBERRowView)
		End Get
	End Property

	''' BV-VERWEIIDBER table.
	Public Class BV_VERWEIIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' IDX defaults to 0, and PKEY is the primary key that child rows copy into their REFPKEY.
		''' REFPKEY is stored here, but no relation in this class is built on it. The data values
		''' themselves live in the three child tables.
		''' </summary>
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

		''' <summary>Initializes a new instance of the <see cref="BV_VERWEIIDBERTable" /> class.</summary>
		Protected Sub New()
			' Parameterless path used by Clone. It builds and adds the three columns and calls
			' InitClass, but it has no parent table and creates no child tables or relations.
			MyBase.New("BV_VERWEIIDBER")
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With _
				{
					.IsPKey = True
				}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

			' AddColumns adds the ReadOnly fields assigned just above. Because they can only be
			' set in a constructor, it has to run after those assignments, or it would add
			' Nothing.
			AddColumns()
			InitClass()
		End Sub

		''' <summary>Initializes a new instance of the <see cref="BV_VERWEIIDBERTable" /> class.</summary>
		Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
			' Public constructor used when the table sits under a P5AKTE table. It adds the same
			' three columns, then builds the child tables and one relation per child.
			MyBase.New("BV_VERWEIIDBER", parentTable)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With _
				{
					.IsPKey = True
				}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

			' Runs after the field assignments, because it adds those fields. It also runs before
			' the relations, which find PKEY through Columns.Column.
			AddColumns()

			' Child tables are built before the relations, because each CreateRelation call refers
			' to a child table and its REFPKEY column by table name.
			CreateChildTables()

			' Links this table's PKEY to REFPKEY in VERWEIIDBER, so a child whose REFPKEY equals a
			' parent's PKEY belongs to that parent. The last argument is True for all three
			' relations.
			CreateRelation("BV_VERWEIIDBER_VERWEIIDBER", Columns.Column("PKEY"), Column("VERWEIIDBER", "REFPKEY"), True)

			' Same PKEY-to-REFPKEY link, for the VERWEIBEMIDBER child table.
			CreateRelation("BV_VERWEIIDBER_VERWEIBEMIDBER", Columns.Column("PKEY"), Column("VERWEIBEMIDBER", "REFPKEY"), True)

			' Same link, for the VERWEIIPCIDBER child table.
			CreateRelation("BV_VERWEIIDBER_VERWEIIPCIDBER", Columns.Column("PKEY"), Column("VERWEIIPCIDBER", "REFPKEY"), True)

			' InitClass runs only once columns, child tables and relations all exist.
			InitClass()
		End Sub

		''' <summary>Clones this instance.</summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' Uses the protected constructor, so the clone gets the three columns but no parent,
			' child tables or relations. Only Expressions and ExtendedProperties are carried over;
			' no rows are copied in this method.
			Dim result As ObroFen.Data.ModelTable = New BV_VERWEIIDBERTable()
			Expressions.CopyTo(result.Expressions)
			ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)

			Return result
		End Function

		''' <summary>
		''' Adds the three columns in a fixed order: IDX, PKEY, REFPKEY. Both constructors share it,
		''' so the layout is the same with or without a parent table.
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(IDXColumn)
			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
		End Sub

		''' <summary>
		''' Each child table is constructed with Me, which hands this table to the child's
		''' MyBase.New. The method is Overridable, but the relation calls in the public constructor
		''' still name VERWEIIDBER, VERWEIBEMIDBER and VERWEIIPCIDBER, so an override has to create
		''' tables under those names.
		''' </summary>
		Protected Overridable Sub CreateChildTables()
			Dim rt1 = New VERWEIIDBERTable(Me)

			Dim rt4 = New VERWEIBEMIDBERTable(Me)

			Dim rt9 = New VERWEIIPCIDBERTable(Me)
		End Sub

		''' <summary>Creates a view on this table.</summary>
		''' <param name="parentRelation">The parent relation.</param>
		''' <param name="parentRow">The parent row.</param>
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
			' Nothing means there is no parent, so the view covers the whole table through the
			' table-only constructor.
			If parentRow Is Nothing Then
				Return New BV_VERWEIIDBERView(Me)
			ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
				Return New BV_VERWEIIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
			ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
				Return New BV_VERWEIIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
			ElseIf TypeOf parentRow Is BV_VERWEIIDBERRowView Then
				Return New BV_VERWEIIDBERView(DirectCast(parentRow, BV_VERWEIIDBERRowView), parentRelation)
			ElseIf TypeOf parentRow Is BV_VERWEIIDBERTable.BV_VERWEIIDBERRow Then
				Return New BV_VERWEIIDBERView(DirectCast(parentRow, BV_VERWEIIDBERTable.BV_VERWEIIDBERRow), parentRelation)
			Else
				' Any other parent row type goes to the base class, so the result need not be a
				' BV_VERWEIIDBERView.
				Return MyBase.CreateView(parentRelation, parentRow)
			End If
		End Function

		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Writes the row's RowIdentifier into the table's primary key column before the row is
			' returned, so every row from NewRow already carries a key.
			result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier

			Return result
		End Function

		''' <summary>Creates a data row.</summary>
		Public Overrides Function NewRow() As ModelRowBase
			' Creates the typed row and keys it through InitRow, but does not add it to the table.
			' Callers add it themselves, as the child-row getters below do with AddRow.
			Return InitRow(New BV_VERWEIIDBERRow(Me))
		End Function

		''' <summary>Gets a <see cref="System.Type" /> instance that represents the type that this instance handles.</summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				' The raw table row type, as opposed to the view's row view type.
				Return GetType(BV_VERWEIIDBERRow)
			End Get
		End Property

		''' <summary>Gets the table kind.</summary>
		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				' This table reports ebase, while each of the three child tables reports euser.
				Return enumTableKind.ebase
			End Get
		End Property

		''' BV-VERWEIIDBER row.
		Public Class BV_VERWEIIDBERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>Initializes a new instance of the <see cref="BV_VERWEIIDBERRow" /> class.</summary>
			Public Sub New(ByVal table As BV_VERWEIIDBERTable)
				' Binds the row to its table. The accessors below cast _container back to
				' BV_VERWEIIDBERTable to reach the column fields.
				MyBase.New(table)
			End Sub

			''' <summary>Gets or sets IDX value.</summary>
			Public Property IDX As Integer
				Get
					' Reads through the table's IDXColumn field, so the DirectCast fails if the
					' container is not a BV_VERWEIIDBERTable.
					Return [Get](Of Integer)(DirectCast(_container, BV_VERWEIIDBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					[Set](Of Integer)(DirectCast(_container, BV_VERWEIIDBERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets PKEY value.</summary>
			Public Property PKEY As String
				Get
					' Child rows are matched on REFPKEY equal to this value. If PKEY is changed,
					' the child-row getters look for children under the new key and create a new
					' child if none carries it.
					Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets REFPKEY value.</summary>
			Public Property REFPKEY As String
				Get
					' Kept as plain data; no relation in this class uses this table's REFPKEY.
					Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>Gets the VERWEIIDBER row.</summary>
			Public ReadOnly Property VERWEIIDBER_Row As VERWEIIDBERTable.VERWEIIDBERRow
				Get
					' GetSafeChildTableProperties returns the child table registered as
					' VERWEIIDBER, which is then cast to its typed class.
					Dim t As VERWEIIDBERTable = DirectCast(GetSafeChildTableProperties("VERWEIIDBER"), VERWEIIDBERTable)
					' Gets an index over the child table's REFPKEY column from its index
					' container, then takes the rows whose REFPKEY equals this row's PKEY.
					Dim rows As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
					' If one or more children match, the first is returned and any further matches
					' are ignored by this property.
					If (rows.Count <> 0) Then
						Return DirectCast(rows(0), VERWEIIDBERTable.VERWEIIDBERRow)
					End If

					' No child exists yet, so one is created through the child table's NewRow,
					' which keys it from its RowIdentifier via InitRow.
					Dim result As VERWEIIDBERTable.VERWEIIDBERRow = DirectCast(t.NewRow(), VERWEIIDBERTable.VERWEIIDBERRow)
					' PKEY is then set to a fresh GUID in N format: 32 hexadecimal digits with no
					' hyphens.
					result.PKEY = System.Guid.NewGuid().ToString("N")
					' Setting REFPKEY to this row's PKEY is exactly what the index lookup above
					' matches on. For example, a parent with PKEY p1 gets a child with REFPKEY p1.
					result.REFPKEY = PKEY

					' The new row is added to the child table, so reading this property creates a
					' child row when none existed. Reading VERWEI or VERWEI_DESC has the same
					' effect.
					DirectCast(t, ObroFen.Data.ModelTable).AddRow(result)

					Return result
				End Get
			End Property

			''' <summary>Gets or sets VERWEI value.</summary>
			Public Property VERWEI As String
				Get
					' Every read repeats the index lookup and can create the child row.
					Return VERWEIIDBER_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					' The With block evaluates VERWEIIDBER_Row once, so the comparison and both
					' assignments act on the same child row.
					With VERWEIIDBER_Row
						' Writes happen only when Compare.String finds the new value different
						' from VALUEDB. For example, with VALUEDB "A" and VALUE "B", setting "A"
						' changes nothing, and VERWEI_DESC still returns "B".
						If Not Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							' VALUE receives the same raw value, so right after a change VERWEI
							' and VERWEI_DESC return the same text until something else sets
							' VALUE.
							.VALUE = value
						End If
					End With
				End Set
			End Property

			''' <summary>Gets VERWEI_DESC value.</summary>
			Public ReadOnly Property VERWEI_DESC As String
				Get
					' Reads VALUE rather than VALUEDB, so it can differ from VERWEI once VALUE is
					' set directly on the child row.
					Return VERWEIIDBER_Row.VALUE
				End Get
			End Property

			''' <summary>Gets the VERWEIBEMIDBER row.</summary>
			Public ReadOnly Property VERWEIBEMIDBER_Row As VERWEIBEMIDBERTable.VERWEIBEMIDBERRow
				Get
					' Same find-or-create lookup as VERWEIIDBER_Row, run against the
					' VERWEIBEMIDBER child table.
					Dim t As VERWEIBEMIDBERTable = DirectCast(GetSafeChildTableProperties("VERWEIBEMIDBER"), VERWEIBEMIDBERTable)
					Dim rows As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
					If (rows.Count <> 0) Then
						Return DirectCast(rows(0), VERWEIBEMIDBERTable.VERWEIBEMIDBERRow)
					End If

					' Runs only when no VERWEIBEMIDBER row has REFPKEY equal to this PKEY. The new
					' row gets an N-format GUID as PKEY and this PKEY as REFPKEY.
					Dim result As VERWEIBEMIDBERTable.VERWEIBEMIDBERRow = DirectCast(t.NewRow(), VERWEIBEMIDBERTable.VERWEIBEMIDBERRow)
					result.PKEY = System.Guid.NewGuid().ToString("N")
					result.REFPKEY = PKEY

					' Adding the row makes this getter, and VERWEIBEM and VERWEIBEM_DESC with it,
					' create the child on first read.
					DirectCast(t, ObroFen.Data.ModelTable).AddRow(result)

					Return result
				End Get
			End Property

			''' <summary>Gets or sets VERWEIBEM value.</summary>
			Public Property VERWEIBEM As String
				Get
					' Reads VALUEDB of the VERWEIBEMIDBER child, creating that child first if it
					' does not exist.
					Return VERWEIBEMIDBER_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With VERWEIBEMIDBER_Row
						' If Compare.String finds the values equal, both writes are skipped, as in
						' VERWEI; otherwise VALUEDB and VALUE both take the new value.
						If Not Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			''' <summary>Gets VERWEIBEM_DESC value.</summary>
			Public ReadOnly Property VERWEIBEM_DESC As String
				Get
					' Returns VALUE of the VERWEIBEMIDBER child, which matches VERWEIBEM right
					' after a change made through that setter.
					Return VERWEIBEMIDBER_Row.VALUE
				End Get
			End Property

			''' <summary>Gets the VERWEIIPCIDBER row.</summary>
			Public ReadOnly Property VERWEIIPCIDBER_Row As VERWEIIPCIDBERTable.VERWEIIPCIDBERRow
				Get
					' Third find-or-create lookup, run against the VERWEIIPCIDBER child table.
					Dim t As VERWEIIPCIDBERTable = DirectCast(GetSafeChildTableProperties("VERWEIIPCIDBER"), VERWEIIPCIDBERTable)
					Dim rows As ModelRowCollection = DirectCast(t, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
					If (rows.Count <> 0) Then
						Return DirectCast(rows(0), VERWEIIPCIDBERTable.VERWEIIPCIDBERRow)
					End If

					' Creates a new VERWEIIPCIDBER child only when the REFPKEY index has no match
					' for this PKEY.
					Dim result As VERWEIIPCIDBERTable.VERWEIIPCIDBERRow = DirectCast(t.NewRow(), VERWEIIPCIDBERTable.VERWEIIPCIDBERRow)
					result.PKEY = System.Guid.NewGuid().ToString("N")
					result.REFPKEY = PKEY

					' Added before returning, so later reads of this PKEY under REFPKEY refer to
					' this row.
					DirectCast(t, ObroFen.Data.ModelTable).AddRow(result)

					Return result
				End Get
			End Property

			''' <summary>Gets or sets VERWEIIPC value.</summary>
			Public Property VERWEIIPC As String
				Get
					' VALUEDB of the VERWEIIPCIDBER child, which is created on first read.
					Return VERWEIIPCIDBER_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With VERWEIIPCIDBER_Row
						' Same change check and paired VALUEDB and VALUE write as for VERWEI and
						' VERWEIBEM.
						If Not Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			''' <summary>Gets VERWEIIPC_DESC value.</summary>
			Public ReadOnly Property VERWEIIPC_DESC As String
				Get
					' VALUE of the VERWEIIPCIDBER child.
					Return VERWEIIPCIDBER_Row.VALUE
				End Get
			End Property
		End Class
	End Class

	''' VERWEIIDBER table.
	Public Class VERWEIIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Thirteen columns: PKEY as primary key, REFPKEY holding the owning parent's PKEY, IDX
		''' defaulting to 0, and five ID-side and five VALUE-side string columns. The view maps the
		''' ten string data columns, but not PKEY, REFPKEY or IDX.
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

		''' <summary>Initializes a new instance of the <see cref="VERWEIIDBERTable" /> class.</summary>
		Protected Sub New()
			' Parameterless path used by Clone, with no parent table.
			MyBase.New("VERWEIIDBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With _
				{
					.IsPKey = True
				}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			IDColumn = New ModelColumn(Of String)("ID", Nothing)
			IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
			IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
			IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

			' AddColumns runs after every ReadOnly field is assigned, because it adds those
			' fields.
			AddColumns()
			InitClass()
		End Sub

		''' <summary>Initializes a new instance of the <see cref="VERWEIIDBERTable" /> class.</summary>
		Public Sub New(ByVal parentTable As BV_VERWEIIDBERTable)
			' Child constructor, called from BV_VERWEIIDBERTable.CreateChildTables with the parent
			' table. Unlike the parent, it creates no further tables or relations.
			MyBase.New("VERWEIIDBER", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With _
				{
					.IsPKey = True
				}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			IDColumn = New ModelColumn(Of String)("ID", Nothing)
			IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
			IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
			IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

			AddColumns()

			InitClass()
		End Sub

		''' <summary>Clones this instance.</summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' Builds a parentless copy through the protected constructor and carries over only
			' Expressions and ExtendedProperties.
			Dim result As ObroFen.Data.ModelTable = New VERWEIIDBERTable()
			Expressions.CopyTo(result.Expressions)
			ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)

			Return result
		End Function

		''' <summary>
		''' The column order here starts with PKEY and REFPKEY, whereas the parent table adds IDX
		''' first.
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

		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Keys each new row from its RowIdentifier. When the parent's VERWEIIDBER_Row creates
			' a row, it then sets PKEY to a GUID.
			result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier

			Return result
		End Function

		''' <summary>Creates a data row.</summary>
		Public Overrides Function NewRow() As ModelRowBase
			' Creates and keys the row without adding it; AddRow is a separate step.
			Return InitRow(New VERWEIIDBERRow(Me))
		End Function

		''' <summary>Gets a <see cref="System.Type" /> instance that represents the type that this instance handles.</summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(VERWEIIDBERRow)
			End Get
		End Property

		''' <summary>Gets the table kind.</summary>
		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				' Child tables report euser, and the parent table reports ebase.
				Return enumTableKind.euser
			End Get
		End Property

		''' VERWEIIDBER row.
		Public Class VERWEIIDBERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>Initializes a new instance of the <see cref="VERWEIIDBERRow" /> class.</summary>
			Public Sub New(ByVal table As VERWEIIDBERTable)
				' The accessors below cast _container to VERWEIIDBERTable to reach the column
				' fields.
				MyBase.New(table)
			End Sub

			''' <summary>Gets or sets PKEY value.</summary>
			Public Property PKEY As String
				Get
					' When the parent's VERWEIIDBER_Row getter created the row, this holds a
					' 32-digit GUID string.
					Return [Get](Of String)(DirectCast(_container, VERWEIIDBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIDBERTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets REFPKEY value.</summary>
			Public Property REFPKEY As String
				Get
					' Holds the PKEY of the owning BV_VERWEIIDBER row, and the parent's lookup
					' index is built on this column. Changing it takes the row out of that
					' parent's lookup.
					Return [Get](Of String)(DirectCast(_container, VERWEIIDBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDX value.</summary>
			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(DirectCast(_container, VERWEIIDBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					[Set](Of Integer)(DirectCast(_container, VERWEIIDBERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets ID value.</summary>
			Public Property ID As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIDBERTable).IDColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIDBERTable).IDColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDFIC value.</summary>
			Public Property IDFIC As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIDBERTable).IDFICColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIDBERTable).IDFICColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDQMODE value.</summary>
			Public Property IDQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIDBERTable).IDQMODEColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDINFOCONDPARAM value.</summary>
			Public Property IDINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDDB value.</summary>
			Public Property IDDB As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIDBERTable).IDDBColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIDBERTable).IDDBColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUE value.</summary>
			Public Property VALUE As String
				Get
					' Read by the parent's VERWEI_DESC, and written together with VALUEDB by the
					' VERWEI setter.
					Return [Get](Of String)(DirectCast(_container, VERWEIIDBERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIDBERTable).VALUEColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUEFIC value.</summary>
			Public Property VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIDBERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUEQMODE value.</summary>
			Public Property VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIDBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUEINFOCONDPARAM value.</summary>
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUEDB value.</summary>
			Public Property VALUEDB As String
				Get
					' Read and written by the parent's VERWEI property. The setter compares
					' against this column before writing.
					Return [Get](Of String)(DirectCast(_container, VERWEIIDBERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIDBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

	''' VERWEIBEMIDBER table.
	Public Class VERWEIBEMIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Same thirteen-column layout as VERWEIIDBERTable. The view's second block maps its ten
		''' string data columns.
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

		''' <summary>Initializes a new instance of the <see cref="VERWEIBEMIDBERTable" /> class.</summary>
		Protected Sub New()
			' Parameterless path used by Clone, with no parent table.
			MyBase.New("VERWEIBEMIDBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With _
				{
					.IsPKey = True
				}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			IDColumn = New ModelColumn(Of String)("ID", Nothing)
			IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
			IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
			IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

			' Adds the ReadOnly fields only after they are assigned above.
			AddColumns()
			InitClass()
		End Sub

		''' <summary>Initializes a new instance of the <see cref="VERWEIBEMIDBERTable" /> class.</summary>
		Public Sub New(ByVal parentTable As BV_VERWEIIDBERTable)
			' Created by BV_VERWEIIDBERTable.CreateChildTables; it has no child tables or
			' relations of its own.
			MyBase.New("VERWEIBEMIDBER", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With _
				{
					.IsPKey = True
				}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			IDColumn = New ModelColumn(Of String)("ID", Nothing)
			IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
			IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
			IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

			AddColumns()

			InitClass()
		End Sub

		''' <summary>Clones this instance.</summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' Parentless copy that carries over only Expressions and ExtendedProperties.
			Dim result As ObroFen.Data.ModelTable = New VERWEIBEMIDBERTable()
			Expressions.CopyTo(result.Expressions)
			ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)

			Return result
		End Function

		''' <summary>
		''' Same column order as VERWEIIDBERTable, starting with PKEY and REFPKEY.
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

		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' The row key comes from RowIdentifier, and the parent's VERWEIBEMIDBER_Row replaces
			' PKEY with a GUID when it creates the row.
			result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier

			Return result
		End Function

		''' <summary>Creates a data row.</summary>
		Public Overrides Function NewRow() As ModelRowBase
			' Returns a keyed row that is not yet added to the table.
			Return InitRow(New VERWEIBEMIDBERRow(Me))
		End Function

		''' <summary>Gets a <see cref="System.Type" /> instance that represents the type that this instance handles.</summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(VERWEIBEMIDBERRow)
			End Get
		End Property

		''' <summary>Gets the table kind.</summary>
		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				' Reports euser, like the other two child tables.
				Return enumTableKind.euser
			End Get
		End Property

		''' VERWEIBEMIDBER row.
		Public Class VERWEIBEMIDBERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>Initializes a new instance of the <see cref="VERWEIBEMIDBERRow" /> class.</summary>
			Public Sub New(ByVal table As VERWEIBEMIDBERTable)
				' The accessors below cast _container to VERWEIBEMIDBERTable.
				MyBase.New(table)
			End Sub

			''' <summary>Gets or sets PKEY value.</summary>
			Public Property PKEY As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets REFPKEY value.</summary>
			Public Property REFPKEY As String
				Get
					' Holds the owning parent's PKEY, and the parent's VERWEIBEMIDBER_Row lookup
					' matches on this column.
					Return [Get](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDX value.</summary>
			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(DirectCast(_container, VERWEIBEMIDBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					[Set](Of Integer)(DirectCast(_container, VERWEIBEMIDBERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets ID value.</summary>
			Public Property ID As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).IDColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).IDColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDFIC value.</summary>
			Public Property IDFIC As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).IDFICColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).IDFICColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDQMODE value.</summary>
			Public Property IDQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).IDQMODEColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDINFOCONDPARAM value.</summary>
			Public Property IDINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDDB value.</summary>
			Public Property IDDB As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).IDDBColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).IDDBColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUE value.</summary>
			Public Property VALUE As String
				Get
					' Backs the parent's VERWEIBEM_DESC, and the VERWEIBEM setter writes it along
					' with VALUEDB.
					Return [Get](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).VALUEColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUEFIC value.</summary>
			Public Property VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUEQMODE value.</summary>
			Public Property VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUEINFOCONDPARAM value.</summary>
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUEDB value.</summary>
			Public Property VALUEDB As String
				Get
					' Backs the parent's VERWEIBEM property and is compared against before each
					' write.
					Return [Get](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIBEMIDBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

	''' VERWEIIPCIDBER table.
	Public Class VERWEIIPCIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Same thirteen-column layout again. The view's third block maps its ten string data
		''' columns.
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

		''' <summary>Initializes a new instance of the <see cref="VERWEIIPCIDBERTable" /> class.</summary>
		Protected Sub New()
			' Parameterless path used by Clone, with no parent table.
			MyBase.New("VERWEIIPCIDBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With _
				{
					.IsPKey = True
				}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			IDColumn = New ModelColumn(Of String)("ID", Nothing)
			IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
			IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
			IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

			' Adds the ReadOnly fields only after they are assigned above.
			AddColumns()
			InitClass()
		End Sub

		''' <summary>Initializes a new instance of the <see cref="VERWEIIPCIDBERTable" /> class.</summary>
		Public Sub New(ByVal parentTable As BV_VERWEIIDBERTable)
			' Created by BV_VERWEIIDBERTable.CreateChildTables; it has no child tables or
			' relations of its own.
			MyBase.New("VERWEIIPCIDBER", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With _
				{
					.IsPKey = True
				}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			IDColumn = New ModelColumn(Of String)("ID", Nothing)
			IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
			IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
			IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

			AddColumns()

			InitClass()
		End Sub

		''' <summary>Clones this instance.</summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' Parentless copy that carries over only Expressions and ExtendedProperties.
			Dim result As ObroFen.Data.ModelTable = New VERWEIIPCIDBERTable()
			Expressions.CopyTo(result.Expressions)
			ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)

			Return result
		End Function

		''' <summary>
		''' Same column order as the other two child tables.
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

		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' The row key comes from RowIdentifier, and the parent's VERWEIIPCIDBER_Row replaces
			' PKEY with a GUID when it creates the row.
			result.Item(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier

			Return result
		End Function

		''' <summary>Creates a data row.</summary>
		Public Overrides Function NewRow() As ModelRowBase
			' Returns a keyed row that is not yet added to the table.
			Return InitRow(New VERWEIIPCIDBERRow(Me))
		End Function

		''' <summary>Gets a <see cref="System.Type" /> instance that represents the type that this instance handles.</summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(VERWEIIPCIDBERRow)
			End Get
		End Property

		''' <summary>Gets the table kind.</summary>
		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				' Reports euser, like the other two child tables.
				Return enumTableKind.euser
			End Get
		End Property

		''' VERWEIIPCIDBER row.
		Public Class VERWEIIPCIDBERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>Initializes a new instance of the <see cref="VERWEIIPCIDBERRow" /> class.</summary>
			Public Sub New(ByVal table As VERWEIIPCIDBERTable)
				' The accessors below cast _container to VERWEIIPCIDBERTable.
				MyBase.New(table)
			End Sub

			''' <summary>Gets or sets PKEY value.</summary>
			Public Property PKEY As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets REFPKEY value.</summary>
			Public Property REFPKEY As String
				Get
					' Holds the owning parent's PKEY, and the parent's VERWEIIPCIDBER_Row lookup
					' matches on this column.
					Return [Get](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDX value.</summary>
			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(DirectCast(_container, VERWEIIPCIDBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					[Set](Of Integer)(DirectCast(_container, VERWEIIPCIDBERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets ID value.</summary>
			Public Property ID As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).IDColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).IDColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDFIC value.</summary>
			Public Property IDFIC As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).IDFICColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).IDFICColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDQMODE value.</summary>
			Public Property IDQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).IDQMODEColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDINFOCONDPARAM value.</summary>
			Public Property IDINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets IDDB value.</summary>
			Public Property IDDB As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).IDDBColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).IDDBColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUE value.</summary>
			Public Property VALUE As String
				Get
					' Backs the parent's VERWEIIPC_DESC, and the VERWEIIPC setter writes it along
					' with VALUEDB.
					Return [Get](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).VALUEColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUEFIC value.</summary>
			Public Property VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUEQMODE value.</summary>
			Public Property VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUEINFOCONDPARAM value.</summary>
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>Gets or sets VALUEDB value.</summary>
			Public Property VALUEDB As String
				Get
					' Backs the parent's VERWEIIPC property and is compared against before each
					' write.
					Return [Get](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					[Set](Of String)(DirectCast(_container, VERWEIIPCIDBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

	''' BV-VERWEIIDBER row.
	Partial Public Class BV_VERWEIIDBERRowView
		Inherits ObroFen.Data.ModelRowView

		''' <summary>Gets or sets VERWEIIDBER_ID value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIDBER_ID")> _
		Public Property VERWEIIDBER_ID As String
			Get
				' Casts _container to BV_VERWEIIDBERView and reads through the view column. If
				' CreateColumns has not run on that view, the column passed here is Nothing.
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDColumn)
			End Get
			Set(ByVal value As String)
				' Writes through the view column into the VERWEIIDBER child's ID column that
				' CreateColumns mapped it to.
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIDBER_IDFIC value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIDBER_IDFIC")> _
		Public Property VERWEIIDBER_IDFIC As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDFICColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDFICColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIDBER_IDQMODE value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIDBER_IDQMODE")> _
		Public Property VERWEIIDBER_IDQMODE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDQMODEColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDQMODEColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIDBER_IDINFOCONDPARAM value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIDBER_IDINFOCONDPARAM")> _
		Public Property VERWEIIDBER_IDINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIDBER_IDDB value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIDBER_IDDB")> _
		Public Property VERWEIIDBER_IDDB As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDDBColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_IDDBColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIDBER_DESC value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIDBER_DESC")> _
		Public Property VERWEIIDBER_VALUE As String
			Get
				' The display name says DESC because this is the child's VALUE column, which the
				' table row exposes as VERWEI_DESC.
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIDBER_VALUEFIC value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIDBER_VALUEFIC")> _
		Public Property VERWEIIDBER_VALUEFIC As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEFICColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEFICColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIDBER_VALUEQMODE value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIDBER_VALUEQMODE")> _
		Public Property VERWEIIDBER_VALUEQMODE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEQMODEColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEQMODEColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIDBER_VALUEINFOCONDPARAM value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIDBER_VALUEINFOCONDPARAM")> _
		Public Property VERWEIIDBER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIDBER value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIDBER")> _
		Public Property VERWEIIDBER_VALUEDB As String
			Get
				' Displayed under the bare name VERWEIIDBER because this is the child's VALUEDB,
				' the column behind the table row's VERWEI.
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEDBColumn)
			End Get
			Set(ByVal value As String)
				' Writes only VALUEDB. The table row's VERWEI setter also copies the value into
				' VALUE, but this setter does not.
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIDBER_VALUEDBColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIBEMIDBER_ID value.</summary>
		<System.ComponentModel.DisplayName("VERWEIBEMIDBER_ID")> _
		Public Property VERWEIBEMIDBER_ID As String
			Get
				' Second block of row view properties, for the VERWEIBEMIDBER columns, following
				' the same pattern as the first.
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIBEMIDBER_IDFIC value.</summary>
		<System.ComponentModel.DisplayName("VERWEIBEMIDBER_IDFIC")> _
		Public Property VERWEIBEMIDBER_IDFIC As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDFICColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDFICColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIBEMIDBER_IDQMODE value.</summary>
		<System.ComponentModel.DisplayName("VERWEIBEMIDBER_IDQMODE")> _
		Public Property VERWEIBEMIDBER_IDQMODE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDQMODEColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDQMODEColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIBEMIDBER_IDINFOCONDPARAM value.</summary>
		<System.ComponentModel.DisplayName("VERWEIBEMIDBER_IDINFOCONDPARAM")> _
		Public Property VERWEIBEMIDBER_IDINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIBEMIDBER_IDDB value.</summary>
		<System.ComponentModel.DisplayName("VERWEIBEMIDBER_IDDB")> _
		Public Property VERWEIBEMIDBER_IDDB As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDDBColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_IDDBColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIBEMIDBER_DESC value.</summary>
		<System.ComponentModel.DisplayName("VERWEIBEMIDBER_DESC")> _
		Public Property VERWEIBEMIDBER_VALUE As String
			Get
				' The child's VALUE column, labelled DESC to match the table row's VERWEIBEM_DESC.
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIBEMIDBER_VALUEFIC value.</summary>
		<System.ComponentModel.DisplayName("VERWEIBEMIDBER_VALUEFIC")> _
		Public Property VERWEIBEMIDBER_VALUEFIC As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEFICColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEFICColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIBEMIDBER_VALUEQMODE value.</summary>
		<System.ComponentModel.DisplayName("VERWEIBEMIDBER_VALUEQMODE")> _
		Public Property VERWEIBEMIDBER_VALUEQMODE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEQMODEColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEQMODEColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIBEMIDBER_VALUEINFOCONDPARAM value.</summary>
		<System.ComponentModel.DisplayName("VERWEIBEMIDBER_VALUEINFOCONDPARAM")> _
		Public Property VERWEIBEMIDBER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIBEMIDBER value.</summary>
		<System.ComponentModel.DisplayName("VERWEIBEMIDBER")> _
		Public Property VERWEIBEMIDBER_VALUEDB As String
			Get
				' The child's VALUEDB, shown as VERWEIBEMIDBER and read by the table row's
				' VERWEIBEM.
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEDBColumn)
			End Get
			Set(ByVal value As String)
				' Writes VALUEDB alone, without the VALUE copy that the VERWEIBEM setter makes.
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIBEMIDBER_VALUEDBColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIPCIDBER_ID value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIPCIDBER_ID")> _
		Public Property VERWEIIPCIDBER_ID As String
			Get
				' Third block of row view properties, for the VERWEIIPCIDBER columns.
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIPCIDBER_IDFIC value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIPCIDBER_IDFIC")> _
		Public Property VERWEIIPCIDBER_IDFIC As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDFICColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDFICColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIPCIDBER_IDQMODE value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIPCIDBER_IDQMODE")> _
		Public Property VERWEIIPCIDBER_IDQMODE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDQMODEColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDQMODEColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIPCIDBER_IDINFOCONDPARAM value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIPCIDBER_IDINFOCONDPARAM")> _
		Public Property VERWEIIPCIDBER_IDINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIPCIDBER_IDDB value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIPCIDBER_IDDB")> _
		Public Property VERWEIIPCIDBER_IDDB As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDDBColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_IDDBColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIPCIDBER_DESC value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIPCIDBER_DESC")> _
		Public Property VERWEIIPCIDBER_VALUE As String
			Get
				' The child's VALUE column, labelled DESC to match the table row's VERWEIIPC_DESC.
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIPCIDBER_VALUEFIC value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIPCIDBER_VALUEFIC")> _
		Public Property VERWEIIPCIDBER_VALUEFIC As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEFICColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEFICColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIPCIDBER_VALUEQMODE value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIPCIDBER_VALUEQMODE")> _
		Public Property VERWEIIPCIDBER_VALUEQMODE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEQMODEColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEQMODEColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIPCIDBER_VALUEINFOCONDPARAM value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIPCIDBER_VALUEINFOCONDPARAM")> _
		Public Property VERWEIIPCIDBER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>Gets or sets VERWEIIPCIDBER value.</summary>
		<System.ComponentModel.DisplayName("VERWEIIPCIDBER")> _
		Public Property VERWEIIPCIDBER_VALUEDB As String
			Get
				' The child's VALUEDB, shown as VERWEIIPCIDBER and read by the table row's
				' VERWEIIPC.
				Return [Get](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEDBColumn)
			End Get
			Set(ByVal value As String)
				' Writes VALUEDB alone, without the VALUE copy that the VERWEIIPC setter makes.
				[Set](Of String)(DirectCast(_container, BV_VERWEIIDBERView).VERWEIIPCIDBER_VALUEDBColumn, value)
			End Set
		End Property
	End Class
End Class

End Namespace
