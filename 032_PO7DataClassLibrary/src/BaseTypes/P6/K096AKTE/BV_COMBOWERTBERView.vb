Imports System.ComponentModel
Imports PatConstants
Imports ObroFen

Imports ObroFen.Common
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Attributes
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.K096AKTE
Partial Public Class BV_COMBOWERTBERView
	Inherits ObroFen.Data.Specialized.ModelView


#Region "Constructors"

	''' <summary>
	''' All constructors pass the same view name. They differ only in what the view is bound to, and
	''' CreateView chooses among them.
	''' </summary>
	Public Sub New(mt as BV_COMBOWERTBERTable)
		' This is the only constructor without a ModelRelation, so the view it builds follows no
		' parent relation and works from the given table itself.
		MyBase.New("K096AKTE_BV_COMBOWERTBER", mt)
	End Sub

	''' <summary>
	''' Both K096AKTE constructors take a parent of the same kind as the parentTable argument of the
	''' public BV_COMBOWERTBERTable constructor, a K096AKTE table or one of its rows.
	''' </summary>
	Public Sub New(parentRow As K096AKTEView.K096AKTERowView, relation As ModelRelation)
		' The relation tells the base which link to follow from the parent row. The view name
		' stays the same in every constructor, so it never tells the parent kinds apart.
		MyBase.New("K096AKTE_BV_COMBOWERTBER", parentRow, relation)
	End Sub

	''' <summary>
	''' This is the same case as the one above, for a raw K096AKTE table row instead of its row
	''' view. CreateView tests for the row view type before this one.
	''' </summary>
	Public Sub New(parentRow As K096AKTEView.K096AKTETable.K096AKTERow, relation As ModelRelation)
		' The view name is passed in full again rather than shared through a constant, so a rename
		' has to touch all five constructors.
		MyBase.New("K096AKTE_BV_COMBOWERTBER", parentRow, relation)
	End Sub

	''' <summary>
	''' A BV_COMBOWERTBER row view as parent makes this view a child of its own kind. Which rows it
	''' shows depends on the relation passed in.
	''' </summary>
	Public Sub New(parentRow As BV_COMBOWERTBERView.BV_COMBOWERTBERRowView, relation As ModelRelation)
		' The same view name is used here as well, so a self-parented view and a top-level view
		' differ only in the parent row and relation they carry.
		MyBase.New("K096AKTE_BV_COMBOWERTBER", parentRow, relation)
	End Sub

	''' <summary>
	''' This is the raw-row form of the self-parented case. Together with the row view form,
	''' CreateView has a match for both wrappers of a BV_COMBOWERTBER row.
	''' </summary>
	Public Sub New(parentRow As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow, relation As ModelRelation)
		' Passing the raw row lets a caller build the child view straight from table data, without
		' wrapping the row in a BV_COMBOWERTBERRowView first.
		MyBase.New("K096AKTE_BV_COMBOWERTBER", parentRow, relation)
	End Sub

#End Region


#Region "Column creators"

	''' <summary>
	''' Each table is looked up by name and cast, and a table of another type makes DirectCast
	''' throw. The five source tables share column names such as VALUE and VALUEDB, so each view
	''' column carries its table's name as a prefix to stay distinct.
	''' </summary>
	Protected Overrides Sub CreateColumns()

		' Each key passed to _tables is a table's name as given to MyBase.New in that table's
		' constructor, for example "BV_COMBOWERTBER" in BV_COMBOWERTBERTable. Renaming a table
		' there without changing it here breaks this lookup.
		Dim bv_combowertber As BV_COMBOWERTBERTable = DirectCast(_tables("BV_COMBOWERTBER"), BV_COMBOWERTBERTable)
		' The five child names looked up from here on are the same five names that
		' CreateChildTables builds and that the relations and row getters use.
		Dim combowertber As COMBOWERTBERTable = DirectCast(_tables("COMBOWERTBER"), COMBOWERTBERTable)
		Dim combowertausl01ber As COMBOWERTAUSL01BERTable = DirectCast(_tables("COMBOWERTAUSL01BER"), COMBOWERTAUSL01BERTable)
		Dim combowertausl02ber As COMBOWERTAUSL02BERTable = DirectCast(_tables("COMBOWERTAUSL02BER"), COMBOWERTAUSL02BERTable)
		Dim combowertausl03ber As COMBOWERTAUSL03BERTable = DirectCast(_tables("COMBOWERTAUSL03BER"), COMBOWERTAUSL03BERTable)
		' COMBOWERTAUSL04BER is looked up last, but all six casts run before any column is
		' created. A bad entry therefore throws before Columns receives anything.
		Dim combowertausl04ber As COMBOWERTAUSL04BERTable = DirectCast(_tables("COMBOWERTAUSL04BER"), COMBOWERTAUSL04BERTable)

		' The five ID columns come from the base table. Each group of five below comes from one of
		' the four child tables.
		_BV_COMBOWERTBER_IDColumn = New ModelColumn(Of String, String)("BV_COMBOWERTBER_ID", bv_combowertber.IDColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		' The field is assigned before Columns.Add, so the public property returns the same object
		' the view holds. Before CreateColumns runs, every column property of the view returns
		' Nothing.
		Columns.Add(_BV_COMBOWERTBER_IDColumn)

		' Globals.CommonFilters.ToArray runs once per column. Each column therefore gets its own
		' array, holding the filters present at the moment CreateColumns runs, and filters added
		' later do not reach these arrays.
		_BV_COMBOWERTBER_IDFICColumn = New ModelColumn(Of String, String)("BV_COMBOWERTBER_IDFIC", bv_combowertber.IDFICColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_BV_COMBOWERTBER_IDFICColumn)

		' The two Nothing arguments are passed the same way for every view column in this method,
		' so no column here differs from the others in those settings.
		_BV_COMBOWERTBER_IDQMODEColumn = New ModelColumn(Of String, String)("BV_COMBOWERTBER_IDQMODE", bv_combowertber.IDQMODEColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_BV_COMBOWERTBER_IDQMODEColumn)

		_BV_COMBOWERTBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_COMBOWERTBER_IDINFOCONDPARAM", bv_combowertber.IDINFOCONDPARAMColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_BV_COMBOWERTBER_IDINFOCONDPARAMColumn)

		' IDDB is the last of the base table's five mapped columns. PKEY, REFPKEY and IDX from the
		' same table are not mapped.
		_BV_COMBOWERTBER_IDDBColumn = New ModelColumn(Of String, String)("BV_COMBOWERTBER_IDDB", bv_combowertber.IDDBColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_BV_COMBOWERTBER_IDDBColumn)

		' This is the first group taken from a child table. A view column's name is the child
		' table name plus the child's column name, so COMBOWERTBER's VALUE becomes
		' COMBOWERTBER_VALUE.
		_COMBOWERTBER_VALUEColumn = New ModelColumn(Of String, String)("COMBOWERTBER_VALUE", combowertber.VALUEColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTBER_VALUEColumn)

		_COMBOWERTBER_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOWERTBER_VALUEFIC", combowertber.VALUEFICColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTBER_VALUEFICColumn)

		_COMBOWERTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOWERTBER_VALUEQMODE", combowertber.VALUEQMODEColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTBER_VALUEQMODEColumn)

		_COMBOWERTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOWERTBER_VALUEINFOCONDPARAM", combowertber.VALUEINFOCONDPARAMColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTBER_VALUEINFOCONDPARAMColumn)

		' VALUEDB is the column that the COMBOWERT property of the table row compares and writes.
		' Here it is mapped as a view column of its own, next to VALUE.
		_COMBOWERTBER_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOWERTBER_VALUEDB", combowertber.VALUEDBColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTBER_VALUEDBColumn)

		' The four COMBOWERTAUSL groups repeat the COMBOWERTBER group column for column, each
		' against its own child table. Six source tables with five mapped columns each give 30
		' view columns.
		_COMBOWERTAUSL01BER_VALUEColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL01BER_VALUE", combowertausl01ber.VALUEColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL01BER_VALUEColumn)

		_COMBOWERTAUSL01BER_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL01BER_VALUEFIC", combowertausl01ber.VALUEFICColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL01BER_VALUEFICColumn)

		_COMBOWERTAUSL01BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL01BER_VALUEQMODE", combowertausl01ber.VALUEQMODEColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL01BER_VALUEQMODEColumn)

		_COMBOWERTAUSL01BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL01BER_VALUEINFOCONDPARAM", combowertausl01ber.VALUEINFOCONDPARAMColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL01BER_VALUEINFOCONDPARAMColumn)

		_COMBOWERTAUSL01BER_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL01BER_VALUEDB", combowertausl01ber.VALUEDBColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL01BER_VALUEDBColumn)

		' This group reads from COMBOWERTAUSL02BER, the third of the five child tables as listed
		' in CreateChildTables.
		_COMBOWERTAUSL02BER_VALUEColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL02BER_VALUE", combowertausl02ber.VALUEColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL02BER_VALUEColumn)

		_COMBOWERTAUSL02BER_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL02BER_VALUEFIC", combowertausl02ber.VALUEFICColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL02BER_VALUEFICColumn)

		_COMBOWERTAUSL02BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL02BER_VALUEQMODE", combowertausl02ber.VALUEQMODEColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL02BER_VALUEQMODEColumn)

		_COMBOWERTAUSL02BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL02BER_VALUEINFOCONDPARAM", combowertausl02ber.VALUEINFOCONDPARAMColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL02BER_VALUEINFOCONDPARAMColumn)

		_COMBOWERTAUSL02BER_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL02BER_VALUEDB", combowertausl02ber.VALUEDBColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL02BER_VALUEDBColumn)

		' The third COMBOWERTAUSL group follows the same VALUE, VALUEFIC, VALUEQMODE,
		' VALUEINFOCONDPARAM, VALUEDB order as every other group.
		_COMBOWERTAUSL03BER_VALUEColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL03BER_VALUE", combowertausl03ber.VALUEColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL03BER_VALUEColumn)

		_COMBOWERTAUSL03BER_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL03BER_VALUEFIC", combowertausl03ber.VALUEFICColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL03BER_VALUEFICColumn)

		_COMBOWERTAUSL03BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL03BER_VALUEQMODE", combowertausl03ber.VALUEQMODEColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL03BER_VALUEQMODEColumn)

		_COMBOWERTAUSL03BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL03BER_VALUEINFOCONDPARAM", combowertausl03ber.VALUEINFOCONDPARAMColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL03BER_VALUEINFOCONDPARAMColumn)

		_COMBOWERTAUSL03BER_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL03BER_VALUEDB", combowertausl03ber.VALUEDBColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL03BER_VALUEDBColumn)

		' The COMBOWERTAUSL04BER group is added last. The row view's properties end with the same
		' group, in the same order.
		_COMBOWERTAUSL04BER_VALUEColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL04BER_VALUE", combowertausl04ber.VALUEColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL04BER_VALUEColumn)

		_COMBOWERTAUSL04BER_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL04BER_VALUEFIC", combowertausl04ber.VALUEFICColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL04BER_VALUEFICColumn)

		_COMBOWERTAUSL04BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL04BER_VALUEQMODE", combowertausl04ber.VALUEQMODEColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL04BER_VALUEQMODEColumn)

		_COMBOWERTAUSL04BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL04BER_VALUEINFOCONDPARAM", combowertausl04ber.VALUEINFOCONDPARAMColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		Columns.Add(_COMBOWERTAUSL04BER_VALUEINFOCONDPARAMColumn)

		_COMBOWERTAUSL04BER_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOWERTAUSL04BER_VALUEDB", combowertausl04ber.VALUEDBColumn, Nothing, Nothing, Globals.CommonFilters.ToArray)
		' No PKEY, REFPKEY or IDX column of any source table is mapped, so the view exposes none
		' of the keys the child-row getters search by.
		Columns.Add(_COMBOWERTAUSL04BER_VALUEDBColumn)

	End Sub

#End Region


#Region "Columns"

	''' <summary>
	''' In the shown code this is written only by CreateColumns. The row view's BV_COMBOWERTBER_ID
	''' property reads and writes through the column returned here.
	''' </summary>
	Protected _BV_COMBOWERTBER_IDColumn As ModelColumn(Of String, String)
	''' <summary>
	''' The property hands out the same column object that was added to Columns, so code holding it
	''' is working with the view's own entry.
	''' </summary>
	Public ReadOnly Property BV_COMBOWERTBER_IDColumn As ModelColumn(Of String, String)
		Get
			Return _BV_COMBOWERTBER_IDColumn
		End Get
	End Property

	''' <summary>
	''' This holds the base table's IDFIC column in view form. Like the other fields here it stays
	''' Nothing until CreateColumns has run.
	''' </summary>
	Protected _BV_COMBOWERTBER_IDFICColumn As ModelColumn(Of String, String)
	Public ReadOnly Property BV_COMBOWERTBER_IDFICColumn As ModelColumn(Of String, String)
		Get
			Return _BV_COMBOWERTBER_IDFICColumn
		End Get
	End Property

	Protected _BV_COMBOWERTBER_IDQMODEColumn As ModelColumn(Of String, String)
	Public ReadOnly Property BV_COMBOWERTBER_IDQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _BV_COMBOWERTBER_IDQMODEColumn
		End Get
	End Property

	Protected _BV_COMBOWERTBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Public ReadOnly Property BV_COMBOWERTBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _BV_COMBOWERTBER_IDINFOCONDPARAMColumn
		End Get
	End Property

	''' <summary>
	''' IDDB is the last base-table field. The fields after it all come from the child tables.
	''' </summary>
	Protected _BV_COMBOWERTBER_IDDBColumn As ModelColumn(Of String, String)
	Public ReadOnly Property BV_COMBOWERTBER_IDDBColumn As ModelColumn(Of String, String)
		Get
			Return _BV_COMBOWERTBER_IDDBColumn
		End Get
	End Property

	''' <summary>
	''' This is the first field backed by a child table. It carries COMBOWERTBER's VALUE, which the
	''' row view labels COMBOWERTBER_DESC.
	''' </summary>
	Protected _COMBOWERTBER_VALUEColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTBER_VALUEColumn
		End Get
	End Property

	Protected _COMBOWERTBER_VALUEFICColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTBER_VALUEFICColumn
		End Get
	End Property

	Protected _COMBOWERTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTBER_VALUEQMODEColumn
		End Get
	End Property

	Protected _COMBOWERTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	''' <summary>
	''' This holds COMBOWERTBER's VALUEDB. The row view shows it under the bare label COMBOWERTBER.
	''' </summary>
	Protected _COMBOWERTBER_VALUEDBColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTBER_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' The COMBOWERTAUSL01BER fields follow the same five-column pattern as COMBOWERTBER's, from
	''' VALUE through VALUEDB.
	''' </summary>
	Protected _COMBOWERTAUSL01BER_VALUEColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL01BER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL01BER_VALUEColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL01BER_VALUEFICColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL01BER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL01BER_VALUEFICColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL01BER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL01BER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL01BER_VALUEQMODEColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL01BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL01BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL01BER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL01BER_VALUEDBColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL01BER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL01BER_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' The COMBOWERTAUSL02BER fields mirror the COMBOWERTAUSL01BER ones, each backed by a column of
	''' its own child table.
	''' </summary>
	Protected _COMBOWERTAUSL02BER_VALUEColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL02BER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL02BER_VALUEColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL02BER_VALUEFICColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL02BER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL02BER_VALUEFICColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL02BER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL02BER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL02BER_VALUEQMODEColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL02BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL02BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL02BER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL02BER_VALUEDBColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL02BER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL02BER_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' The COMBOWERTAUSL03BER fields are filled by the third COMBOWERTAUSL group in CreateColumns.
	''' </summary>
	Protected _COMBOWERTAUSL03BER_VALUEColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL03BER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL03BER_VALUEColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL03BER_VALUEFICColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL03BER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL03BER_VALUEFICColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL03BER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL03BER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL03BER_VALUEQMODEColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL03BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL03BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL03BER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL03BER_VALUEDBColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL03BER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL03BER_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' The COMBOWERTAUSL04BER fields are the last group. Their creator lines are also the last in
	''' CreateColumns.
	''' </summary>
	Protected _COMBOWERTAUSL04BER_VALUEColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL04BER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL04BER_VALUEColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL04BER_VALUEFICColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL04BER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL04BER_VALUEFICColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL04BER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL04BER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL04BER_VALUEQMODEColumn
		End Get
	End Property

	Protected _COMBOWERTAUSL04BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL04BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL04BER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	''' <summary>
	''' Exposing a new source column takes three matching pieces: a field and property here, a line
	''' in CreateColumns that assigns and adds it, and a property in BV_COMBOWERTBERRowView that
	''' reads it.
	''' </summary>
	Protected _COMBOWERTAUSL04BER_VALUEDBColumn As ModelColumn(Of String, String)
	Public ReadOnly Property COMBOWERTAUSL04BER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOWERTAUSL04BER_VALUEDBColumn
		End Get
	End Property

#End Region


#Region "NewRow"

	''' <summary>
	''' The inner row must be a BV_COMBOWERTBERRow, or DirectCast throws.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		' The row view receives Me, and its properties cast _container to BV_COMBOWERTBERView, so
		' the view type and the row view's casts must stay in step.
		Return New BV_COMBOWERTBERRowView(Me, DirectCast(innerRow, BV_COMBOWERTBERTable.BV_COMBOWERTBERRow))
	End Function

	''' <summary>
	''' RowType names the same class that NewRow builds. If one of them changes, the other has to
	''' follow.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(BV_COMBOWERTBERRowView)
		End Get
	End Property

#End Region


#Region "Table"

	''' <summary>
	''' Each record holds PKEY, REFPKEY, IDX and the ID column family. The combo values themselves
	''' sit in five child tables whose REFPKEY points back to this table's PKEY.
	''' </summary>
	Public Class BV_COMBOWERTBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		#Region "Constructors"

		''' <summary>
		''' Clone uses this constructor. It builds only the columns, without child tables or
		''' relations.
		''' </summary>
		Protected Sub New()
			' Unlike the public constructor, this one passes no parent table to MyBase.New, so
			' CreateChildTables is never called on this path.
			MyBase.New("BV_COMBOWERTBER")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The order matters here. The columns come first, then the child tables, because each
		''' CreateRelation below fetches a child's REFPKEY column by table name and those tables
		''' must exist by then. InitClass runs after all five relations.
		''' </summary>
		Public Sub New(parentTable As K096AKTEView.K096AKTETable)
			' parentTable is the K096AKTE table, matching the K096AKTE parent kinds that the
			' view's constructors and CreateView accept.
			MyBase.New("BV_COMBOWERTBER", parentTable)
			' AddColumns must precede the relations, because each CreateRelation reads
			' Columns.Column("PKEY"), which exists only after AddColumns has added PKEYColumn.
			AddColumns()
			CreateChildTables()
			' Each relation joins this table's PKEY to a child's REFPKEY. This is the same pair
			' the row properties use to find or create the child row.
			CreateRelation("BV_COMBOWERTBER_COMBOWERTBER", Columns.Column("PKEY"), Column("COMBOWERTBER", "REFPKEY"), True)
			CreateRelation("BV_COMBOWERTBER_COMBOWERTAUSL01BER", Columns.Column("PKEY"), Column("COMBOWERTAUSL01BER", "REFPKEY"), True)
			CreateRelation("BV_COMBOWERTBER_COMBOWERTAUSL02BER", Columns.Column("PKEY"), Column("COMBOWERTAUSL02BER", "REFPKEY"), True)
			CreateRelation("BV_COMBOWERTBER_COMBOWERTAUSL03BER", Columns.Column("PKEY"), Column("COMBOWERTAUSL03BER", "REFPKEY"), True)
			CreateRelation("BV_COMBOWERTBER_COMBOWERTAUSL04BER", Columns.Column("PKEY"), Column("COMBOWERTAUSL04BER", "REFPKEY"), True)
			InitClass()
		End Sub

		#End Region


		#Region "Cloner"

		''' <summary>
		''' The declared return type is ObroFen.Data.ModelTable, so callers cast back to
		''' BV_COMBOWERTBERTable to reach its typed columns.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The clone starts from the parameterless constructor, so this class gives it no child
			' tables or relations. Anything beyond the columns has to come from InitClone.
			Return InitClone(New BV_COMBOWERTBERTable)
		End Function

		#End Region


		#Region "Column creators"

		''' <summary>
		''' In VB, field initializers run right after MyBase.New returns and before the rest of the
		''' constructor body. PKEYColumn and the other columns therefore already exist when
		''' AddColumns adds them.
		''' </summary>
		Protected Sub AddColumns()
			' PKEY, REFPKEY and IDX come first, then the ID columns. The child tables use the same
			' first three columns, with VALUE columns in place of the ID ones.
			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(IDXColumn)
			Columns.Add(IDColumn)
			Columns.Add(IDFICColumn)
			Columns.Add(IDQMODEColumn)
			Columns.Add(IDINFOCONDPARAMColumn)
			' IDDB is the last column added. The view's CreateColumns maps this one and the four
			' ID columns before it, but none of the first three.
			Columns.Add(IDDBColumn)
		End Sub

		#End Region


		#Region "Child tables"

		''' <summary>
		''' A subclass may override this. Every table named in the constructor's CreateRelation
		''' calls must still be created here, or the column lookup for that relation has nothing to
		''' find.
		''' </summary>
		Protected Overridable Sub CreateChildTables()
			' The name each child constructor gives its table, such as "COMBOWERTBER", is what the
			' CreateRelation calls, the row getters' GetSafeChildTableProperties calls and the
			' view's CreateColumns lookups all search for.
			Dim valueTable As New COMBOWERTBERTable(Me)
			' The only argument each child receives is Me, as the parentTable that its constructor
			' hands on to MyBase.New.
			Dim selection01Table As New COMBOWERTAUSL01BERTable(Me)
			Dim selection02Table As New COMBOWERTAUSL02BERTable(Me)
			Dim selection03Table As New COMBOWERTAUSL03BERTable(Me)
			Dim selection04Table As New COMBOWERTAUSL04BERTable(Me)
		End Sub

		''' <summary>
		''' The view constructor is picked by the runtime type of parentRow. A Nothing parentRow
		''' gives a view bound only to this table and ignores parentRelation. The last two branches
		''' let a BV_COMBOWERTBER row act as parent of this same view. Any type not listed goes to
		''' the base implementation.
		''' </summary>
		Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
			' Exactly one branch assigns result, and it is returned at the end, so every path
			' returns the view chosen for it, including the base fallback.
			Dim result As ObroFen.Data.ModelView
			' This test comes first, so a Nothing parentRow never reaches the TypeOf checks. Those
			' checks would all be False for Nothing anyway.
			If parentRow Is Nothing Then
				result = New BV_COMBOWERTBERView(Me)
			ElseIf TypeOf parentRow Is K096AKTEView.K096AKTERowView Then
				' This DirectCast cannot fail, because the TypeOf test just above passed for the
				' same object. The same holds for each of the casts below.
				result = New BV_COMBOWERTBERView(DirectCast(parentRow, K096AKTEView.K096AKTERowView), parentRelation)
			ElseIf TypeOf parentRow Is K096AKTEView.K096AKTETable.K096AKTERow Then
				result = New BV_COMBOWERTBERView(DirectCast(parentRow, K096AKTEView.K096AKTETable.K096AKTERow), parentRelation)
			ElseIf TypeOf parentRow Is BV_COMBOWERTBERView.BV_COMBOWERTBERRowView Then
				result = New BV_COMBOWERTBERView(DirectCast(parentRow, BV_COMBOWERTBERView.BV_COMBOWERTBERRowView), parentRelation)
			ElseIf TypeOf parentRow Is BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow Then
				result = New BV_COMBOWERTBERView(DirectCast(parentRow, BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow), parentRelation)
			Else
				result = MyBase.CreateView(parentRelation, parentRow)
			End If
			Return result
		End Function

		#End Region


		#Region "Columns"

		''' <summary>
		''' Nothing is the default only until InitRow writes the row identifier.
		''' </summary>
		Public ReadOnly PKEYColumn as New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}
		''' <summary>
		''' Holds a key that this table's code never compares. The five relations and the child
		''' getters all start from PKEY, and unlike PKEY this column gets no default value here.
		''' </summary>
		Public ReadOnly REFPKEYColumn as New ModelColumn(Of String)("REFPKEY")
		''' <summary>
		''' This is the only Integer column. The row's IDX property reads it with Get(Of Integer).
		''' </summary>
		Public ReadOnly IDXColumn as New ModelColumn(Of Integer)("IDX")
		''' <summary>
		''' ID and the four columns after it are the ones that CreateColumns maps into the view,
		''' prefixed with BV_COMBOWERTBER_.
		''' </summary>
		Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
		Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
		Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
		Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
		Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")

		#End Region


		#Region "NewRow"

		''' <summary>
		''' Every new row gets its primary key from RowIdentifier, so it has a key before any caller
		''' sets one.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Only PKEYColumn has IsPKey set in this table. Rows of this table keep the
			' RowIdentifier key unless a caller sets PKEY.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' The returned row is initialised but not yet in the table. The child getters show the
		''' pattern: set the keys first, then call AddRow.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New BV_COMBOWERTBERRow(Me))
		End Function

		''' <summary>
		''' The type returned must be the class that NewRow builds, BV_COMBOWERTBERRow.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(BV_COMBOWERTBERRow)
			End Get
		End Property

		''' <summary>
		''' The base table returns base_nonmandant, while its four child tables return references.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return enumTableKind.base_nonmandant
			End Get
		End Property

		#End Region


		#Region "Table Row Classes"

		''' <summary>
		''' A typed wrapper whose properties all read and write through the columns of the table
		''' that owns it. The child-reference properties add lookup-or-create on top of that.
		''' </summary>
		Public Class BV_COMBOWERTBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As BV_COMBOWERTBERTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Example: a row with PKEY "p1" finds child rows whose REFPKEY is "p1". If PKEY later
			''' becomes "p2", those children keep REFPKEY "p1", so the next child read finds nothing
			''' under "p2" and adds a fresh child row.
			''' </summary>
			Public Property PKEY As String
				Get
					' _Container must be a BV_COMBOWERTBERTable or this DirectCast throws. A row
					' built by this table's NewRow passes a BV_COMBOWERTBERTable to that
					' constructor.
					Return [Get](Of String)(DirectCast(_Container, BV_COMBOWERTBERTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, BV_COMBOWERTBERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return [Get](Of String)(DirectCast(_Container, BV_COMBOWERTBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, BV_COMBOWERTBERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(DirectCast(_Container, BV_COMBOWERTBERTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](Of Integer)(DirectCast(_Container, BV_COMBOWERTBERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' ID and the columns after it carry no row-level logic. The compare-and-write logic
			''' exists only in the child-reference properties below.
			''' </summary>
			Public Property ID As String
				Get
					Return [Get](Of String)(DirectCast(_Container, BV_COMBOWERTBERTable).IDColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, BV_COMBOWERTBERTable).IDColumn, value)
				End Set
			End Property

			Public Property IDFIC As String
				Get
					Return [Get](Of String)(DirectCast(_Container, BV_COMBOWERTBERTable).IDFICColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, BV_COMBOWERTBERTable).IDFICColumn, value)
				End Set
			End Property

			Public Property IDQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_Container, BV_COMBOWERTBERTable).IDQMODEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, BV_COMBOWERTBERTable).IDQMODEColumn, value)
				End Set
			End Property

			Public Property IDINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_Container, BV_COMBOWERTBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, BV_COMBOWERTBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property IDDB As String
				Get
					Return [Get](Of String)(DirectCast(_Container, BV_COMBOWERTBERTable).IDDBColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, BV_COMBOWERTBERTable).IDDBColumn, value)
				End Set
			End Property

			#Region "Table Row methods - Child References"

			''' <summary>
			''' Reading this property can add a row. When no COMBOWERTBER row has a REFPKEY equal to
			''' this row's PKEY, a new row is created, linked and added to the child table, so a
			''' caller that only reads still changes that table. When several rows share the
			''' REFPKEY, only the first one the index returns is used and the rest are ignored.
			''' </summary>
			Public ReadOnly Property COMBOWERTBER_Row As COMBOWERTBERTable.COMBOWERTBERRow
				Get
					' result is assigned only on the create path. The found path returns straight
					' from inside the If.
					Dim result As COMBOWERTBERTable.COMBOWERTBERRow

					' The string must be the name COMBOWERTBERTable passes to MyBase.New. The
					' table returned must be a COMBOWERTBERTable, or DirectCast throws.
					With DirectCast(GetSafeChildTableProperties("COMBOWERTBER"), COMBOWERTBERTable)
						' The index on the child's REFPKEY column yields the child rows pointing
						' at this parent. With PKEY "p1" and child rows whose REFPKEY values are
						' "p1", "p1" and "p7", s holds two rows.
						Dim s = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
						' Zero matches means this parent has no COMBOWERTBER row yet. That is the
						' only case in which a row is created.
						If s.Count <> 0 Then
							' With two matches, item 0 wins. Which row that is depends on the
							' order in which the index returns them.
							Return DirectCast(s.Item(0), COMBOWERTBERTable.COMBOWERTBERRow)
						Else
							' refer the child row with a new one
							result = DirectCast(.NewRow, COMBOWERTBERTable.COMBOWERTBERRow)
							' Format "N" gives 32 hex digits with no hyphens, where the default
							' format gives 36 characters. This key replaces the one InitRow took
							' from RowIdentifier.
							result.PKEY = System.Guid.NewGuid.ToString("N")
							' Both keys are set before AddRow, so the row enters the table already
							' tied to this parent.
							result.REFPKEY = Me.PKEY
							' The keys set on result just before this call are the pair that the
							' index lookup above matches on: REFPKEY against this parent's PKEY.
							.AddRow(result)
							' The caller gets the same object that was passed to AddRow, so writes
							' through it, such as those from COMBOWERT's setter, land on that row.
							Return result
						End If
					End With
				End Get
			End Property


			''' <summary>
			''' Both the getter and the setter go through COMBOWERTBER_Row, so either one creates
			''' the child row if it is missing.
			''' </summary>
			Public Property COMBOWERT As String
				Get
					' Reading COMBOWERT on a parent with no child row first creates that row, then
					' returns its VALUEDB.
					Return COMBOWERTBER_Row.VALUEDB
				End Get
				Set(value As String)
					With COMBOWERTBER_Row
						' A value equal to VALUEDB leaves both columns untouched. A different
						' value also overwrites VALUE, so any description held there is replaced
						' by the raw value until something else sets it again.
						If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
							' Example: with VALUEDB "A" and VALUE "Alpha", setting "B" leaves both
							' columns at "B". Setting "A" instead changes neither column, so
							' "Alpha" stays.
							.VALUEDB = value
							' With evaluates COMBOWERTBER_Row once, so the comparison and both
							' writes act on the same child row. A second lookup never runs between
							' them.
							.VALUE = value
						End If
					End With
				End Set
			End Property

			''' <summary>
			''' This is the VALUE column that the COMBOWERT setter resets along with VALUEDB.
			''' </summary>
			Public ReadOnly Property COMBOWERT_DESC As String
				Get
					' Reading the description also goes through COMBOWERTBER_Row, so it creates
					' the child row when none exists, just as COMBOWERT does.
					Return COMBOWERTBER_Row.VALUE
				End Get
			End Property


			''' <summary>
			''' This uses the same lookup-or-create as COMBOWERTBER_Row, against COMBOWERTAUSL01BER:
			''' reading it can add a row, and only the first matching row is used.
			''' </summary>
			Public ReadOnly Property COMBOWERTAUSL01BER_Row As COMBOWERTAUSL01BERTable.COMBOWERTAUSL01BERRow
				Get
					' As in COMBOWERTBER_Row, result is used only when no matching child row is
					' found.
					Dim result As COMBOWERTAUSL01BERTable.COMBOWERTAUSL01BERRow

					' "COMBOWERTAUSL01BER" must match the name COMBOWERTAUSL01BERTable passes to
					' MyBase.New and the child name in the second relation of the table
					' constructor.
					With DirectCast(GetSafeChildTableProperties("COMBOWERTAUSL01BER"), COMBOWERTAUSL01BERTable)
						' The lookup key is this row's PKEY, the same value the create path below
						' copies into the new row's REFPKEY.
						Dim s = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
						If s.Count <> 0 Then
							Return DirectCast(s.Item(0), COMBOWERTAUSL01BERTable.COMBOWERTAUSL01BERRow)
						Else
							' refer the child row with a new one
							result = DirectCast(.NewRow, COMBOWERTAUSL01BERTable.COMBOWERTAUSL01BERRow)
							' Each new child row gets a fresh GUID in the same 32-digit form. It
							' does not depend on the keys of this parent's other child rows.
							result.PKEY = System.Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							.AddRow(result)
							Return result
						End If
					End With
				End Get
			End Property


			''' <summary>
			''' As with COMBOWERT, reading or writing creates the child row if it is missing, and a
			''' changed value overwrites VALUE as well as VALUEDB.
			''' </summary>
			Public Property COMBOWERTAUSL01 As String
				Get
					' Like COMBOWERT, this returns the raw VALUEDB of the child row and not its
					' VALUE.
					Return COMBOWERTAUSL01BER_Row.VALUEDB
				End Get
				Set(value As String)
					' The With block fetches the COMBOWERTAUSL01BER row once. A missing row is
					' created here before the comparison, so even a write of an unchanged value
					' can add a row.
					With COMBOWERTAUSL01BER_Row
						If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			''' <summary>
			''' Reading this creates the COMBOWERTAUSL01BER child row if it is missing, just as
			''' reading COMBOWERTAUSL01 does.
			''' </summary>
			Public ReadOnly Property COMBOWERTAUSL01_DESC As String
				Get
					Return COMBOWERTAUSL01BER_Row.VALUE
				End Get
			End Property


			''' <summary>
			''' This uses the same lookup-or-create as COMBOWERTBER_Row, against COMBOWERTAUSL02BER:
			''' reading it can add a row, and only the first matching row is used.
			''' </summary>
			Public ReadOnly Property COMBOWERTAUSL02BER_Row As COMBOWERTAUSL02BERTable.COMBOWERTAUSL02BERRow
				Get
					Dim result As COMBOWERTAUSL02BERTable.COMBOWERTAUSL02BERRow

					' The name here selects the COMBOWERTAUSL02BER table. A mismatch with the name
					' that table gives itself would break only this getter and the properties
					' built on it.
					With DirectCast(GetSafeChildTableProperties("COMBOWERTAUSL02BER"), COMBOWERTAUSL02BERTable)
						' Only rows of COMBOWERTAUSL02BER are searched. A child with the same
						' REFPKEY in another child table does not count here.
						Dim s = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
						If s.Count <> 0 Then
							Return DirectCast(s.Item(0), COMBOWERTAUSL02BERTable.COMBOWERTAUSL02BERRow)
						Else
							' refer the child row with a new one
							result = DirectCast(.NewRow, COMBOWERTAUSL02BERTable.COMBOWERTAUSL02BERRow)
							' This fresh GUID replaces the RowIdentifier key that NewRow set
							' through InitRow, just as in the other child getters.
							result.PKEY = System.Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							.AddRow(result)
							Return result
						End If
					End With
				End Get
			End Property


			''' <summary>
			''' As with COMBOWERT, reading or writing creates the child row if it is missing, and a
			''' changed value overwrites VALUE as well as VALUEDB.
			''' </summary>
			Public Property COMBOWERTAUSL02 As String
				Get
					' Returns COMBOWERTAUSL02BER's VALUEDB, creating that child row first if this
					' parent has none.
					Return COMBOWERTAUSL02BER_Row.VALUEDB
				End Get
				Set(value As String)
					With COMBOWERTAUSL02BER_Row
						' When the value differs, VALUE is overwritten with the raw value as well.
						' Any text held in VALUE is replaced until something sets it again.
						If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			''' <summary>
			''' The description of the COMBOWERTAUSL02BER child row. Reading it has the same
			''' create-if-missing effect as the other child properties.
			''' </summary>
			Public ReadOnly Property COMBOWERTAUSL02_DESC As String
				Get
					Return COMBOWERTAUSL02BER_Row.VALUE
				End Get
			End Property


			''' <summary>
			''' This uses the same lookup-or-create as COMBOWERTBER_Row, against COMBOWERTAUSL03BER:
			''' reading it can add a row, and only the first matching row is used.
			''' </summary>
			Public ReadOnly Property COMBOWERTAUSL03BER_Row As COMBOWERTAUSL03BERTable.COMBOWERTAUSL03BERRow
				Get
					Dim result As COMBOWERTAUSL03BERTable.COMBOWERTAUSL03BERRow

					' This selects the COMBOWERTAUSL03BER table by its own name, the fourth child
					' table created by CreateChildTables.
					With DirectCast(GetSafeChildTableProperties("COMBOWERTAUSL03BER"), COMBOWERTAUSL03BERTable)
						Dim s = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
						' A match returns at once, and no key on the found row is changed.
						If s.Count <> 0 Then
							Return DirectCast(s.Item(0), COMBOWERTAUSL03BERTable.COMBOWERTAUSL03BERRow)
						Else
							' refer the child row with a new one
							result = DirectCast(.NewRow, COMBOWERTAUSL03BERTable.COMBOWERTAUSL03BERRow)
							result.PKEY = System.Guid.NewGuid.ToString("N")
							' REFPKEY takes this parent's PKEY as it is now. Changing the parent's
							' PKEY later unlinks this row from the getter.
							result.REFPKEY = Me.PKEY
							.AddRow(result)
							Return result
						End If
					End With
				End Get
			End Property


			''' <summary>
			''' As with COMBOWERT, reading or writing creates the child row if it is missing, and a
			''' changed value overwrites VALUE as well as VALUEDB.
			''' </summary>
			Public Property COMBOWERTAUSL03 As String
				Get
					' Returns VALUEDB from the COMBOWERTAUSL03BER child row, creating that row
					' first if needed.
					Return COMBOWERTAUSL03BER_Row.VALUEDB
				End Get
				Set(value As String)
					With COMBOWERTAUSL03BER_Row
						' Equality here is whatever CommonFunctions.Compare.String decides. Only a
						' value it treats as different triggers both writes.
						If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property COMBOWERTAUSL03_DESC As String
				Get
					' Same create-if-missing read as COMBOWERTAUSL03, but it returns VALUE instead
					' of VALUEDB.
					Return COMBOWERTAUSL03BER_Row.VALUE
				End Get
			End Property


			''' <summary>
			''' This uses the same lookup-or-create as COMBOWERTBER_Row, against COMBOWERTAUSL04BER:
			''' reading it can add a row, and only the first matching row is used.
			''' </summary>
			Public ReadOnly Property COMBOWERTAUSL04BER_Row As COMBOWERTAUSL04BERTable.COMBOWERTAUSL04BERRow
				Get
					Dim result As COMBOWERTAUSL04BERTable.COMBOWERTAUSL04BERRow

					' COMBOWERTAUSL04BER is the last of the five child tables. Its name must line
					' up across CreateChildTables, the fifth relation, CreateColumns and here.
					With DirectCast(GetSafeChildTableProperties("COMBOWERTAUSL04BER"), COMBOWERTAUSL04BERTable)
						Dim s = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
						If s.Count <> 0 Then
							' The cast assumes the index holds COMBOWERTAUSL04BERRow objects,
							' which is what that table's NewRow builds.
							Return DirectCast(s.Item(0), COMBOWERTAUSL04BERTable.COMBOWERTAUSL04BERRow)
						Else
							' refer the child row with a new one
							result = DirectCast(.NewRow, COMBOWERTAUSL04BERTable.COMBOWERTAUSL04BERRow)
							result.PKEY = System.Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							' AddRow receives the row with both keys already set, in the same
							' order as the other four getters.
							.AddRow(result)
							Return result
						End If
					End With
				End Get
			End Property


			''' <summary>
			''' As with COMBOWERT, reading or writing creates the child row if it is missing, and a
			''' changed value overwrites VALUE as well as VALUEDB.
			''' </summary>
			Public Property COMBOWERTAUSL04 As String
				Get
					' Returns the raw value of the COMBOWERTAUSL04BER child row, creating the row
					' if this parent has none yet.
					Return COMBOWERTAUSL04BER_Row.VALUEDB
				End Get
				Set(value As String)
					With COMBOWERTAUSL04BER_Row
						If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
							' Both columns are written only when the new value differs from
							' VALUEDB, following the same rule as the other four setters.
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property COMBOWERTAUSL04_DESC As String
				Get
					' Returns VALUE of the COMBOWERTAUSL04BER child row. Like every reader here,
					' it can add that row.
					Return COMBOWERTAUSL04BER_Row.VALUE
				End Get
			End Property

			#End Region

		End Class

		#End Region

	End Class

#End Region

#Region "COMBOWERTBERTable"
	''' <summary>
	''' This is the child table of BV_COMBOWERTBERTable. Rows point back to the parent PKEY through
	''' REFPKEY, and the parent row reads at most one row per parent from it, creating one when none
	''' exists.
	''' </summary>
	Public Class COMBOWERTBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		#Region "Constructors"

		''' <summary>
		''' The name "COMBOWERTBER" given here is the key every other lookup of this table uses:
		''' CreateColumns, CreateRelation and COMBOWERTBER_Row.
		''' </summary>
		Protected Sub New()
			MyBase.New("COMBOWERTBER")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' In the shown code only BV_COMBOWERTBERTable.CreateChildTables calls this constructor,
		''' passing itself as parentTable.
		''' </summary>
		Public Sub New(parentTable As BV_COMBOWERTBERView.BV_COMBOWERTBERTable)
			MyBase.New("COMBOWERTBER", parentTable)
			AddColumns()
			' This table creates no children or relations, so nothing runs between AddColumns and
			' InitClass.
			InitClass()
		End Sub

		#End Region


		#Region "Cloner"

		''' <summary>
		''' The clone is built with the protected constructor, which passes no parent table to
		''' MyBase.New.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New COMBOWERTBERTable)
		End Function

		#End Region


		#Region "Column creators"

		''' <summary>
		''' All five child tables add the same column set in the same order: the keys, IDX, then the
		''' VALUE family.
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(PKEYColumn)
			' REFPKEY is the column that both the parent's relation and the REFPKEY index in
			' COMBOWERTBER_Row use to find children.
			Columns.Add(REFPKEYColumn)
			Columns.Add(IDXColumn)
			Columns.Add(VALUEColumn)
			Columns.Add(VALUEFICColumn)
			Columns.Add(VALUEQMODEColumn)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			Columns.Add(VALUEDBColumn)
		End Sub

		#End Region


		#Region "Columns"

		Public ReadOnly PKEYColumn as New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}
		''' <summary>
		''' Holds the parent's PKEY. A row whose REFPKEY matches no parent is never reached by any
		''' parent getter.
		''' </summary>
		Public ReadOnly REFPKEYColumn as New ModelColumn(Of String)("REFPKEY")
		Public ReadOnly IDXColumn as New ModelColumn(Of Integer)("IDX")
		''' <summary>
		''' VALUE is what COMBOWERT_DESC returns. The COMBOWERT setter resets it to the raw value on
		''' each change.
		''' </summary>
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		''' <summary>
		''' VALUEDB is what COMBOWERT returns, and what its setter compares against.
		''' </summary>
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

		#End Region


		#Region "NewRow"

		''' <summary>
		''' A row made by calling NewRow directly and then added keeps this RowIdentifier key.
		''' Unless REFPKEY is set by hand, no parent getter finds it.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New COMBOWERTBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(COMBOWERTBERRow)
			End Get
		End Property

		''' <summary>
		''' All five child tables report references here.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return enumTableKind.references
			End Get
		End Property

		#End Region


		#Region "Table Row Classes"

		''' <summary>
		''' Same wrapper pattern as the parent row, without child-reference properties, so reading
		''' any property here never creates rows.
		''' </summary>
		Public Class COMBOWERTBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As COMBOWERTBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTBERTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTBERTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Changing REFPKEY moves the row to another parent as far as the getters can see. With
			''' REFPKEY changed from "p1" to "p2", parent "p1" no longer finds it and creates a new
			''' row on its next read.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTBERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(DirectCast(_Container, COMBOWERTBERTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](Of Integer)(DirectCast(_Container, COMBOWERTBERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUE holds the text that the parent's _DESC property returns. The parent's setter
			''' overwrites it whenever VALUEDB changes.
			''' </summary>
			Public Property VALUE As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTBERTable).VALUEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB holds the raw value that the parent's COMBOWERT property compares and
			''' returns.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTBERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

		#End Region

	End Class

#End Region

	#Region "COMBOWERTAUSL01BERTable"
	''' <summary>
	''' This is a child table of BV_COMBOWERTBERTable with the same layout and lookup-or-create use
	''' as COMBOWERTBERTable.
	''' </summary>
	Public Class COMBOWERTAUSL01BERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		#Region "Constructors"

		''' <summary>
		''' Used only by Clone below, so a cloned COMBOWERTAUSL01BER table is built without a parent
		''' table.
		''' </summary>
		Protected Sub New()
			MyBase.New("COMBOWERTAUSL01BER")
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(parentTable As BV_COMBOWERTBERView.BV_COMBOWERTBERTable)
			' The name "COMBOWERTAUSL01BER" is the key under which the parent table, the view and
			' COMBOWERTAUSL01BER_Row find this table.
			MyBase.New("COMBOWERTAUSL01BER", parentTable)
			AddColumns()
			InitClass()
		End Sub

		#End Region


		#Region "Cloner"

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New COMBOWERTAUSL01BERTable)
		End Function

		#End Region


		#Region "Column creators"

		Protected Sub AddColumns()
			Columns.Add(PKEYColumn)
			' REFPKEY is what COMBOWERTAUSL01BER_Row indexes on to find this table's row for a
			' given parent.
			Columns.Add(REFPKEYColumn)
			Columns.Add(IDXColumn)
			Columns.Add(VALUEColumn)
			Columns.Add(VALUEFICColumn)
			Columns.Add(VALUEQMODEColumn)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			Columns.Add(VALUEDBColumn)
		End Sub

		#End Region


		#Region "Columns"

		Public ReadOnly PKEYColumn as New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn as New ModelColumn(Of String)("REFPKEY")
		Public ReadOnly IDXColumn as New ModelColumn(Of Integer)("IDX")
		''' <summary>
		''' Read by COMBOWERTAUSL01_DESC, and reset to the raw value whenever COMBOWERTAUSL01's
		''' setter changes VALUEDB.
		''' </summary>
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

		#End Region


		#Region "NewRow"

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Keys every new row with RowIdentifier. The parent getter then replaces that key with
			' a GUID before calling AddRow.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New COMBOWERTAUSL01BERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(COMBOWERTAUSL01BERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return enumTableKind.references
			End Get
		End Property

		#End Region


		#Region "Table Row Classes"

		''' <summary>
		''' Row wrapper for COMBOWERTAUSL01BER. Each property casts _Container to
		''' COMBOWERTAUSL01BERTable, so the row must belong to that table.
		''' </summary>
		Public Class COMBOWERTAUSL01BERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As COMBOWERTAUSL01BERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL01BERTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL01BERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL01BERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL01BERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(DirectCast(_Container, COMBOWERTAUSL01BERTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](Of Integer)(DirectCast(_Container, COMBOWERTAUSL01BERTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL01BERTable).VALUEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL01BERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL01BERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL01BERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL01BERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL01BERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL01BERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL01BERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' The raw value behind the parent's COMBOWERTAUSL01 property.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL01BERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL01BERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

		#End Region

	End Class

#End Region

	#Region "COMBOWERTAUSL02BERTable"
	''' <summary>
	''' This is a child table of BV_COMBOWERTBERTable with the same layout and lookup-or-create use
	''' as COMBOWERTBERTable.
	''' </summary>
	Public Class COMBOWERTAUSL02BERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		#Region "Constructors"

		Protected Sub New()
			MyBase.New("COMBOWERTAUSL02BER")
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(parentTable As BV_COMBOWERTBERView.BV_COMBOWERTBERTable)
			' The name "COMBOWERTAUSL02BER" must match the third child name used by the parent
			' table's relations and getters.
			MyBase.New("COMBOWERTAUSL02BER", parentTable)
			AddColumns()
			InitClass()
		End Sub

		#End Region


		#Region "Cloner"

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New COMBOWERTAUSL02BERTable)
		End Function

		#End Region


		#Region "Column creators"

		Protected Sub AddColumns()
			Columns.Add(PKEYColumn)
			' Must stay in this table's column set, because the COMBOWERTAUSL02BER_Row lookup
			' builds its index on REFPKEYColumn.
			Columns.Add(REFPKEYColumn)
			Columns.Add(IDXColumn)
			Columns.Add(VALUEColumn)
			Columns.Add(VALUEFICColumn)
			Columns.Add(VALUEQMODEColumn)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			Columns.Add(VALUEDBColumn)
		End Sub

		#End Region


		#Region "Columns"

		Public ReadOnly PKEYColumn as New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn as New ModelColumn(Of String)("REFPKEY")
		Public ReadOnly IDXColumn as New ModelColumn(Of Integer)("IDX")
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

		#End Region


		#Region "NewRow"

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' A directly created row keeps this RowIdentifier key. A row made through
			' COMBOWERTAUSL02BER_Row gets a GUID instead.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New COMBOWERTAUSL02BERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(COMBOWERTAUSL02BERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return enumTableKind.references
			End Get
		End Property

		#End Region


		#Region "Table Row Classes"

		''' <summary>
		''' Row wrapper for COMBOWERTAUSL02BER. Reading its properties never adds rows, unlike the
		''' parent's child-reference properties.
		''' </summary>
		Public Class COMBOWERTAUSL02BERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As COMBOWERTAUSL02BERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL02BERTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL02BERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL02BERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL02BERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(DirectCast(_Container, COMBOWERTAUSL02BERTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](Of Integer)(DirectCast(_Container, COMBOWERTAUSL02BERTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL02BERTable).VALUEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL02BERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL02BERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL02BERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL02BERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL02BERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL02BERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL02BERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Written together with VALUE by the parent's COMBOWERTAUSL02 setter whenever the
			''' value changes.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL02BERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL02BERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

		#End Region

	End Class

#End Region

	#Region "COMBOWERTAUSL03BERTable"
	''' <summary>
	''' This is a child table of BV_COMBOWERTBERTable with the same layout and lookup-or-create use
	''' as COMBOWERTBERTable.
	''' </summary>
	Public Class COMBOWERTAUSL03BERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		#Region "Constructors"

		Protected Sub New()
			MyBase.New("COMBOWERTAUSL03BER")
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(parentTable As BV_COMBOWERTBERView.BV_COMBOWERTBERTable)
			' Named "COMBOWERTAUSL03BER", the key under which CreateColumns, the fourth relation
			' and COMBOWERTAUSL03BER_Row reach this table.
			MyBase.New("COMBOWERTAUSL03BER", parentTable)
			AddColumns()
			InitClass()
		End Sub

		#End Region


		#Region "Cloner"

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New COMBOWERTAUSL03BERTable)
		End Function

		#End Region


		#Region "Column creators"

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

		#End Region


		#Region "Columns"

		Public ReadOnly PKEYColumn as New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}
		''' <summary>
		''' The link to the parent's PKEY that COMBOWERTAUSL03BER_Row searches by.
		''' </summary>
		Public ReadOnly REFPKEYColumn as New ModelColumn(Of String)("REFPKEY")
		Public ReadOnly IDXColumn as New ModelColumn(Of Integer)("IDX")
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

		#End Region


		#Region "NewRow"

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Every row gets its primary key here. Only rows created through the parent getter
			' have it replaced with a GUID.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New COMBOWERTAUSL03BERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(COMBOWERTAUSL03BERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return enumTableKind.references
			End Get
		End Property

		#End Region


		#Region "Table Row Classes"

		''' <summary>
		''' Row wrapper for COMBOWERTAUSL03BER. Its _Container must be a COMBOWERTAUSL03BERTable, or
		''' every property cast throws.
		''' </summary>
		Public Class COMBOWERTAUSL03BERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As COMBOWERTAUSL03BERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL03BERTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL03BERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL03BERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL03BERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(DirectCast(_Container, COMBOWERTAUSL03BERTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](Of Integer)(DirectCast(_Container, COMBOWERTAUSL03BERTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL03BERTable).VALUEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL03BERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL03BERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL03BERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL03BERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL03BERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL03BERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL03BERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL03BERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL03BERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

		#End Region

	End Class

#End Region

	#Region "COMBOWERTAUSL04BERTable"
	''' <summary>
	''' This is a child table of BV_COMBOWERTBERTable with the same layout and lookup-or-create use
	''' as COMBOWERTBERTable.
	''' </summary>
	Public Class COMBOWERTAUSL04BERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		#Region "Constructors"

		Protected Sub New()
			MyBase.New("COMBOWERTAUSL04BER")
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(parentTable As BV_COMBOWERTBERView.BV_COMBOWERTBERTable)
			' Named "COMBOWERTAUSL04BER", the last of the five children, which the fifth relation
			' and COMBOWERTAUSL04BER_Row look up.
			MyBase.New("COMBOWERTAUSL04BER", parentTable)
			AddColumns()
			InitClass()
		End Sub

		#End Region


		#Region "Cloner"

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New COMBOWERTAUSL04BERTable)
		End Function

		#End Region


		#Region "Column creators"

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

		#End Region


		#Region "Columns"

		Public ReadOnly PKEYColumn as New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}
		''' <summary>
		''' COMBOWERTAUSL04BER_Row matches this column against the parent's PKEY.
		''' </summary>
		Public ReadOnly REFPKEYColumn as New ModelColumn(Of String)("REFPKEY")
		Public ReadOnly IDXColumn as New ModelColumn(Of Integer)("IDX")
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

		#End Region


		#Region "NewRow"

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Keys new rows with RowIdentifier, which the parent getter overwrites with a GUID for
			' the rows it creates.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New COMBOWERTAUSL04BERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(COMBOWERTAUSL04BERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return enumTableKind.references
			End Get
		End Property

		#End Region


		#Region "Table Row Classes"

		''' <summary>
		''' Row wrapper for COMBOWERTAUSL04BER, the last child table. Like the others, it has plain
		''' get and set properties only.
		''' </summary>
		Public Class COMBOWERTAUSL04BERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As COMBOWERTAUSL04BERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL04BERTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL04BERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL04BERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL04BERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(DirectCast(_Container, COMBOWERTAUSL04BERTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](Of Integer)(DirectCast(_Container, COMBOWERTAUSL04BERTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL04BERTable).VALUEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL04BERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL04BERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL04BERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL04BERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL04BERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL04BERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL04BERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return [Get](Of String)(DirectCast(_Container, COMBOWERTAUSL04BERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_Container, COMBOWERTAUSL04BERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

		#End Region

	End Class

#End Region

End Class

#Region "RowViews"

Partial Public Class BV_COMBOWERTBERView

#Region "BV_COMBOWERTBERRowView"
	Partial Public Class BV_COMBOWERTBERRowView
		Inherits ObroFen.Data.ModelRowView

		''' <summary>
		''' DisplayName from System.ComponentModel gives the label that attribute-reading tools such
		''' as property grids show. Here it drops the BV_COMBOWERTBER_ prefix of the view column.
		''' </summary>
		<DisplayName("ID")>
		Public Property BV_COMBOWERTBER_ID As String
			Get
				' _container must be a BV_COMBOWERTBERView, as NewRow provides. The column read is
				' the one CreateColumns stored there, which is Nothing until CreateColumns has
				' run.
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).BV_COMBOWERTBER_IDColumn)
			End Get
			Set(value As String)
				' The write goes through the view column, not through any property of
				' BV_COMBOWERTBERRow, so no row-level logic runs.
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).BV_COMBOWERTBER_IDColumn, value)
			End Set
		End Property

		<DisplayName("IDFIC")>
		Public Property BV_COMBOWERTBER_IDFIC As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).BV_COMBOWERTBER_IDFICColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).BV_COMBOWERTBER_IDFICColumn, value)
			End Set
		End Property

		''' <summary>
		''' The label is the source column name with no prefix. The same pattern holds for the other
		''' base-table properties.
		''' </summary>
		<DisplayName("IDQMODE")>
		Public Property BV_COMBOWERTBER_IDQMODE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).BV_COMBOWERTBER_IDQMODEColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).BV_COMBOWERTBER_IDQMODEColumn, value)
			End Set
		End Property

		<DisplayName("IDINFOCONDPARAM")>
		Public Property BV_COMBOWERTBER_IDINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).BV_COMBOWERTBER_IDINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).BV_COMBOWERTBER_IDINFOCONDPARAMColumn, value)
			End Set
		End Property

		<DisplayName("IDDB")>
		Public Property BV_COMBOWERTBER_IDDB As String
			Get
				' Reads the IDDB view column, which CreateColumns built from the base table's
				' IDDBColumn.
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).BV_COMBOWERTBER_IDDBColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).BV_COMBOWERTBER_IDDBColumn, value)
			End Set
		End Property

		''' <summary>
		''' VALUE is labelled with the _DESC suffix and VALUEDB with the bare table name. This
		''' matches the row properties, where COMBOWERT reads VALUEDB and COMBOWERT_DESC reads
		''' VALUE.
		''' </summary>
		<DisplayName("COMBOWERTBER_DESC")>
		Public Property COMBOWERTBER_VALUE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTBER_VALUEColumn)
			End Get
			Set(value As String)
				' Writing here sets VALUE alone. The COMBOWERT setter's rule that VALUE follows a
				' changed VALUEDB does not run on this path.
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTBER_VALUEColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTBER_VALUEFIC")>
		Public Property COMBOWERTBER_VALUEFIC As String
			Get
				' VALUEFIC keeps the prefixed name as its label. Only VALUE and VALUEDB get the
				' shorter _DESC and bare labels.
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTBER_VALUEFICColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTBER_VALUEFICColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTBER_VALUEQMODE")>
		Public Property COMBOWERTBER_VALUEQMODE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTBER_VALUEQMODEColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTBER_VALUEQMODEColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTBER_VALUEINFOCONDPARAM")>
		Public Property COMBOWERTBER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTBER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTBER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>
		''' This is the raw value column; the COMBOWERT setter on the table row writes it together
		''' with VALUE.
		''' </summary>
		<DisplayName("COMBOWERTBER")>
		Public Property COMBOWERTBER_VALUEDB As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTBER_VALUEDBColumn)
			End Get
			Set(value As String)
				' Writing VALUEDB here bypasses the COMBOWERT setter, so VALUE keeps its old text.
				' Only the table row property keeps the two in step.
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTBER_VALUEDBColumn, value)
			End Set
		End Property

		''' <summary>
		''' The labels follow the COMBOWERTBER pattern: VALUE carries the _DESC label, and VALUEDB
		''' the bare table name.
		''' </summary>
		<DisplayName("COMBOWERTAUSL01BER_DESC")>
		Public Property COMBOWERTAUSL01BER_VALUE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL01BER_VALUEColumn)
			End Get
			Set(value As String)
				' As with COMBOWERTBER, this write changes VALUE alone and does not touch VALUEDB.
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL01BER_VALUEColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL01BER_VALUEFIC")>
		Public Property COMBOWERTAUSL01BER_VALUEFIC As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL01BER_VALUEFICColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL01BER_VALUEFICColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL01BER_VALUEQMODE")>
		Public Property COMBOWERTAUSL01BER_VALUEQMODE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL01BER_VALUEQMODEColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL01BER_VALUEQMODEColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL01BER_VALUEINFOCONDPARAM")>
		Public Property COMBOWERTAUSL01BER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL01BER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL01BER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL01BER")>
		Public Property COMBOWERTAUSL01BER_VALUEDB As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL01BER_VALUEDBColumn)
			End Get
			Set(value As String)
				' A write here leaves COMBOWERTAUSL01BER_VALUE unchanged, unlike the table row's
				' COMBOWERTAUSL01 setter.
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL01BER_VALUEDBColumn, value)
			End Set
		End Property

		''' <summary>
		''' The labels follow the COMBOWERTBER pattern: VALUE carries the _DESC label, and VALUEDB
		''' the bare table name.
		''' </summary>
		<DisplayName("COMBOWERTAUSL02BER_DESC")>
		Public Property COMBOWERTAUSL02BER_VALUE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL02BER_VALUEColumn)
			End Get
			Set(value As String)
				' Writes only the VALUE column of COMBOWERTAUSL02BER through the view.
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL02BER_VALUEColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL02BER_VALUEFIC")>
		Public Property COMBOWERTAUSL02BER_VALUEFIC As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL02BER_VALUEFICColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL02BER_VALUEFICColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL02BER_VALUEQMODE")>
		Public Property COMBOWERTAUSL02BER_VALUEQMODE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL02BER_VALUEQMODEColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL02BER_VALUEQMODEColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL02BER_VALUEINFOCONDPARAM")>
		Public Property COMBOWERTAUSL02BER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL02BER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL02BER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL02BER")>
		Public Property COMBOWERTAUSL02BER_VALUEDB As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL02BER_VALUEDBColumn)
			End Get
			Set(value As String)
				' Bypasses the COMBOWERTAUSL02 setter, so the paired VALUE column is not reset.
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL02BER_VALUEDBColumn, value)
			End Set
		End Property

		''' <summary>
		''' The labels follow the COMBOWERTBER pattern: VALUE carries the _DESC label, and VALUEDB
		''' the bare table name.
		''' </summary>
		<DisplayName("COMBOWERTAUSL03BER_DESC")>
		Public Property COMBOWERTAUSL03BER_VALUE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL03BER_VALUEColumn)
			End Get
			Set(value As String)
				' Sets the COMBOWERTAUSL03BER VALUE column only, with no comparison against
				' VALUEDB.
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL03BER_VALUEColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL03BER_VALUEFIC")>
		Public Property COMBOWERTAUSL03BER_VALUEFIC As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL03BER_VALUEFICColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL03BER_VALUEFICColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL03BER_VALUEQMODE")>
		Public Property COMBOWERTAUSL03BER_VALUEQMODE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL03BER_VALUEQMODEColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL03BER_VALUEQMODEColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL03BER_VALUEINFOCONDPARAM")>
		Public Property COMBOWERTAUSL03BER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL03BER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL03BER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL03BER")>
		Public Property COMBOWERTAUSL03BER_VALUEDB As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL03BER_VALUEDBColumn)
			End Get
			Set(value As String)
				' The raw COMBOWERTAUSL03BER value, written directly with no compare-and-copy
				' step.
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL03BER_VALUEDBColumn, value)
			End Set
		End Property

		''' <summary>
		''' The labels follow the COMBOWERTBER pattern: VALUE carries the _DESC label, and VALUEDB
		''' the bare table name.
		''' </summary>
		<DisplayName("COMBOWERTAUSL04BER_DESC")>
		Public Property COMBOWERTAUSL04BER_VALUE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL04BER_VALUEColumn)
			End Get
			Set(value As String)
				' Writes VALUE of the last child group only. VALUEDB stays as it was.
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL04BER_VALUEColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL04BER_VALUEFIC")>
		Public Property COMBOWERTAUSL04BER_VALUEFIC As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL04BER_VALUEFICColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL04BER_VALUEFICColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL04BER_VALUEQMODE")>
		Public Property COMBOWERTAUSL04BER_VALUEQMODE As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL04BER_VALUEQMODEColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL04BER_VALUEQMODEColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL04BER_VALUEINFOCONDPARAM")>
		Public Property COMBOWERTAUSL04BER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL04BER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL04BER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		<DisplayName("COMBOWERTAUSL04BER")>
		Public Property COMBOWERTAUSL04BER_VALUEDB As String
			Get
				Return [Get](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL04BER_VALUEDBColumn)
			End Get
			Set(value As String)
				' The last row view property. It matches the last column that CreateColumns adds
				' and the last field in the Columns region.
				[Set](Of String)(DirectCast(_container, BV_COMBOWERTBERView).COMBOWERTAUSL04BER_VALUEDBColumn, value)
			End Set
		End Property

	End Class
#End Region

End Class

#End Region

End Namespace
