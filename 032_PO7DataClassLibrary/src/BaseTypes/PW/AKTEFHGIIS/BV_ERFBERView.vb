' Builds a flattened view over a record table whose rows each own seven child tables of value
' rows, so that one view row shows every child's value columns side by side. BV_ERFBERTable holds
' IDX, PKEY and REFPKEY, creates the seven child tables and links each one through a relation from
' its PKEY to the child's REFPKEY. BV_ERFBERRow reaches each child through a get-or-create lookup
' on that REFPKEY, so reading or writing one of its value properties can add a child row.
' BV_ERFBERView wraps five columns of every child table, 35 in all, into prefixed view columns,
' and BV_ERFBERRowView reads and writes them per row.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.BaseTypes.[Global]
Imports ObroFen.Common

Namespace BaseTypes.PW.AKTEFHGIIS
	Partial Public Class BV_ERFBERView
		Inherits ObroFen.Data.Specialized.ModelView

#Region " Fields "

		''' <summary>
		''' View columns come in groups of five per child table, always in the order VALUE,
		''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB; this group wraps the ERFBER table.
		''' All 35 fields are assigned only in CreateColumns, and nothing in this class calls that
		''' method, so until it has run these fields and the properties that return them hold
		''' Nothing.
		''' </summary>
		Protected _ERFBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _ERFBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _ERFBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _ERFBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _ERFBER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Group for ERFVIELZW1BER, filled from the second table reference in CreateColumns; each
		''' field points at the like-named column of that child table.
		''' </summary>
		Protected _ERFVIELZW1BER_VALUEColumn As ModelColumn(Of String, String)
		Protected _ERFVIELZW1BER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _ERFVIELZW1BER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _ERFVIELZW1BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _ERFVIELZW1BER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Group for ERFVIELZW2BER, filled from the third table reference in CreateColumns.
		''' </summary>
		Protected _ERFVIELZW2BER_VALUEColumn As ModelColumn(Of String, String)
		Protected _ERFVIELZW2BER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _ERFVIELZW2BER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _ERFVIELZW2BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _ERFVIELZW2BER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Group for ANTFAK1BER; the view column names carry the prefix 'ANTFAK1BER_' so they stay
		''' distinct from the identically named columns of the other children.
		''' </summary>
		Protected _ANTFAK1BER_VALUEColumn As ModelColumn(Of String, String)
		Protected _ANTFAK1BER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _ANTFAK1BER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _ANTFAK1BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _ANTFAK1BER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Group for ANTFAK2BER, filled from the fifth table reference in CreateColumns.
		''' </summary>
		Protected _ANTFAK2BER_VALUEColumn As ModelColumn(Of String, String)
		Protected _ANTFAK2BER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _ANTFAK2BER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _ANTFAK2BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _ANTFAK2BER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Group for ANTFAK3BER, filled from the sixth table reference in CreateColumns.
		''' </summary>
		Protected _ANTFAK3BER_VALUEColumn As ModelColumn(Of String, String)
		Protected _ANTFAK3BER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _ANTFAK3BER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _ANTFAK3BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _ANTFAK3BER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Group for ERFBETEILBER, the last of the seven; its columns are the last five added to
		''' the view.
		''' </summary>
		Protected _ERFBETEILBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _ERFBETEILBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _ERFBETEILBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _ERFBETEILBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _ERFBETEILBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region " Constructor "

		''' <summary>
		''' Builds the view over a whole BV_ERFBERTable; CreateView uses this overload when it gets
		''' no parent row. All five constructors pass the same view name to the base, so the name
		''' does not tell how a view was created.
		''' </summary>
		Public Sub New(ByVal mt As BV_ERFBERTable)
			MyBase.New("P5AKTE_BV_ERFBER", mt)
		End Sub


		''' <summary>
		''' Builds the view beneath a P5AKTE row view through the given relation; row and relation
		''' go to the base unchanged.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_BV_ERFBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Counterpart taking the underlying P5AKTE table row instead of its row view, so a caller
		''' holding either form of the parent can build the view.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_BV_ERFBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Accepts one of this view's own row views as parent, which lets CreateView place the view
		''' beneath a BV_ERFBER row.
		''' </summary>
		Public Sub New(ByVal parentRow As BV_ERFBERRowView, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_BV_ERFBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Table-row counterpart of the previous overload; CreateView picks among these four parent
		''' overloads by the runtime type of the parent row.
		''' </summary>
		Public Sub New(ByVal parentRow As BV_ERFBERTable.BV_ERFBERRow, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_BV_ERFBER", parentRow, relation)
		End Sub

#End Region

#Region " CreateColumns "

		''' <summary>
		''' Maps the seven child tables onto this view. Each child table is fetched from _tables by
		''' the name its own constructor passes to the base, then five of its columns are wrapped in
		''' ModelColumn(Of String, String) instances named with the child-table name as prefix, so
		''' VALUE of ERFBER becomes the view column 'ERFBER_VALUE'. The children's PKEY, REFPKEY and
		''' IDX columns are not wrapped, so the view carries no key columns of its own.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' Each DirectCast throws InvalidCastException if the entry is of another table type.
			' The keys must stay in step with the names used in the child tables' constructors
			' ('ERFBER', 'ERFVIELZW1BER' and so on), with the relation names in BV_ERFBERTable and
			' with the row accessors' GetSafeChildTableProperties calls.
			Dim BVERFBERColumnTableRef As ERFBERTable = DirectCast(_tables.Value("ERFBER"), ERFBERTable)
			Dim BVERFBERColumnTableRef1 As ERFVIELZW1BERTable = DirectCast(_tables.Value("ERFVIELZW1BER"), ERFVIELZW1BERTable)
			Dim BVERFBERColumnTableRef2 As ERFVIELZW2BERTable = DirectCast(_tables.Value("ERFVIELZW2BER"), ERFVIELZW2BERTable)
			Dim BVERFBERColumnTableRef3 As ANTFAK1BERTable = DirectCast(_tables.Value("ANTFAK1BER"), ANTFAK1BERTable)
			Dim BVERFBERColumnTableRef4 As ANTFAK2BERTable = DirectCast(_tables.Value("ANTFAK2BER"), ANTFAK2BERTable)
			Dim BVERFBERColumnTableRef5 As ANTFAK3BERTable = DirectCast(_tables.Value("ANTFAK3BER"), ANTFAK3BERTable)
			Dim BVERFBERColumnTableRef6 As ERFBETEILBERTable = DirectCast(_tables.Value("ERFBETEILBER"), ERFBETEILBERTable)

			' Each view column is built from a child column cast to the non-generic ModelColumn
			' and added to Columns right away; the Add calls run in the same order as the field
			' declarations, group by group.
			_ERFBER_VALUEColumn = New ModelColumn(Of String, String)("ERFBER_VALUE", DirectCast(BVERFBERColumnTableRef.VALUEColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFBER_VALUEColumn)
			_ERFBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERFBER_VALUEFIC", DirectCast(BVERFBERColumnTableRef.VALUEFICColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFBER_VALUEFICColumn)
			_ERFBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFBER_VALUEQMODE", DirectCast(BVERFBERColumnTableRef.VALUEQMODEColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFBER_VALUEQMODEColumn)
			_ERFBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFBER_VALUEINFOCONDPARAM", DirectCast(BVERFBERColumnTableRef.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFBER_VALUEINFOCONDPARAMColumn)
			_ERFBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERFBER_VALUEDB", DirectCast(BVERFBERColumnTableRef.VALUEDBColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFBER_VALUEDBColumn)
			' From here the second reference is used. Because all child tables have identically
			' named columns, taking the wrong reference variable would still compile and would
			' silently bind a view column to another child table's data.
			_ERFVIELZW1BER_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW1BER_VALUE", DirectCast(BVERFBERColumnTableRef1.VALUEColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFVIELZW1BER_VALUEColumn)
			_ERFVIELZW1BER_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW1BER_VALUEFIC", DirectCast(BVERFBERColumnTableRef1.VALUEFICColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFVIELZW1BER_VALUEFICColumn)
			_ERFVIELZW1BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW1BER_VALUEQMODE", DirectCast(BVERFBERColumnTableRef1.VALUEQMODEColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFVIELZW1BER_VALUEQMODEColumn)
			_ERFVIELZW1BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW1BER_VALUEINFOCONDPARAM", DirectCast(BVERFBERColumnTableRef1.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFVIELZW1BER_VALUEINFOCONDPARAMColumn)
			_ERFVIELZW1BER_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW1BER_VALUEDB", DirectCast(BVERFBERColumnTableRef1.VALUEDBColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFVIELZW1BER_VALUEDBColumn)
			' ERFVIELZW2BER columns, taken from the third reference.
			_ERFVIELZW2BER_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW2BER_VALUE", DirectCast(BVERFBERColumnTableRef2.VALUEColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFVIELZW2BER_VALUEColumn)
			_ERFVIELZW2BER_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW2BER_VALUEFIC", DirectCast(BVERFBERColumnTableRef2.VALUEFICColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFVIELZW2BER_VALUEFICColumn)
			_ERFVIELZW2BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW2BER_VALUEQMODE", DirectCast(BVERFBERColumnTableRef2.VALUEQMODEColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFVIELZW2BER_VALUEQMODEColumn)
			_ERFVIELZW2BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW2BER_VALUEINFOCONDPARAM", DirectCast(BVERFBERColumnTableRef2.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFVIELZW2BER_VALUEINFOCONDPARAMColumn)
			_ERFVIELZW2BER_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW2BER_VALUEDB", DirectCast(BVERFBERColumnTableRef2.VALUEDBColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFVIELZW2BER_VALUEDBColumn)
			' ANTFAK1BER columns, taken from the fourth reference.
			_ANTFAK1BER_VALUEColumn = New ModelColumn(Of String, String)("ANTFAK1BER_VALUE", DirectCast(BVERFBERColumnTableRef3.VALUEColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK1BER_VALUEColumn)
			_ANTFAK1BER_VALUEFICColumn = New ModelColumn(Of String, String)("ANTFAK1BER_VALUEFIC", DirectCast(BVERFBERColumnTableRef3.VALUEFICColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK1BER_VALUEFICColumn)
			_ANTFAK1BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANTFAK1BER_VALUEQMODE", DirectCast(BVERFBERColumnTableRef3.VALUEQMODEColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK1BER_VALUEQMODEColumn)
			_ANTFAK1BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANTFAK1BER_VALUEINFOCONDPARAM", DirectCast(BVERFBERColumnTableRef3.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK1BER_VALUEINFOCONDPARAMColumn)
			_ANTFAK1BER_VALUEDBColumn = New ModelColumn(Of String, String)("ANTFAK1BER_VALUEDB", DirectCast(BVERFBERColumnTableRef3.VALUEDBColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK1BER_VALUEDBColumn)
			' ANTFAK2BER columns, taken from the fifth reference.
			_ANTFAK2BER_VALUEColumn = New ModelColumn(Of String, String)("ANTFAK2BER_VALUE", DirectCast(BVERFBERColumnTableRef4.VALUEColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK2BER_VALUEColumn)
			_ANTFAK2BER_VALUEFICColumn = New ModelColumn(Of String, String)("ANTFAK2BER_VALUEFIC", DirectCast(BVERFBERColumnTableRef4.VALUEFICColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK2BER_VALUEFICColumn)
			_ANTFAK2BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANTFAK2BER_VALUEQMODE", DirectCast(BVERFBERColumnTableRef4.VALUEQMODEColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK2BER_VALUEQMODEColumn)
			_ANTFAK2BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANTFAK2BER_VALUEINFOCONDPARAM", DirectCast(BVERFBERColumnTableRef4.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK2BER_VALUEINFOCONDPARAMColumn)
			_ANTFAK2BER_VALUEDBColumn = New ModelColumn(Of String, String)("ANTFAK2BER_VALUEDB", DirectCast(BVERFBERColumnTableRef4.VALUEDBColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK2BER_VALUEDBColumn)
			' ANTFAK3BER columns, taken from the sixth reference.
			_ANTFAK3BER_VALUEColumn = New ModelColumn(Of String, String)("ANTFAK3BER_VALUE", DirectCast(BVERFBERColumnTableRef5.VALUEColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK3BER_VALUEColumn)
			_ANTFAK3BER_VALUEFICColumn = New ModelColumn(Of String, String)("ANTFAK3BER_VALUEFIC", DirectCast(BVERFBERColumnTableRef5.VALUEFICColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK3BER_VALUEFICColumn)
			_ANTFAK3BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANTFAK3BER_VALUEQMODE", DirectCast(BVERFBERColumnTableRef5.VALUEQMODEColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK3BER_VALUEQMODEColumn)
			_ANTFAK3BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANTFAK3BER_VALUEINFOCONDPARAM", DirectCast(BVERFBERColumnTableRef5.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK3BER_VALUEINFOCONDPARAMColumn)
			_ANTFAK3BER_VALUEDBColumn = New ModelColumn(Of String, String)("ANTFAK3BER_VALUEDB", DirectCast(BVERFBERColumnTableRef5.VALUEDBColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ANTFAK3BER_VALUEDBColumn)
			' ERFBETEILBER columns, taken from the seventh reference.
			_ERFBETEILBER_VALUEColumn = New ModelColumn(Of String, String)("ERFBETEILBER_VALUE", DirectCast(BVERFBERColumnTableRef6.VALUEColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFBETEILBER_VALUEColumn)
			_ERFBETEILBER_VALUEFICColumn = New ModelColumn(Of String, String)("ERFBETEILBER_VALUEFIC", DirectCast(BVERFBERColumnTableRef6.VALUEFICColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFBETEILBER_VALUEFICColumn)
			_ERFBETEILBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFBETEILBER_VALUEQMODE", DirectCast(BVERFBERColumnTableRef6.VALUEQMODEColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFBETEILBER_VALUEQMODEColumn)
			_ERFBETEILBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFBETEILBER_VALUEINFOCONDPARAM", DirectCast(BVERFBERColumnTableRef6.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing)
			Me.Columns.Add(_ERFBETEILBER_VALUEINFOCONDPARAMColumn)
			_ERFBETEILBER_VALUEDBColumn = New ModelColumn(Of String, String)("ERFBETEILBER_VALUEDB", DirectCast(BVERFBERColumnTableRef6.VALUEDBColumn, ModelColumn), Nothing, Nothing)
			' After this Add the view holds 35 columns, seven tables times five. Adding a child
			' table means a field group, a reference lookup, five constructions and five Adds
			' here, five accessors in Properties, a relation and a CreateChildTables entry in
			' BV_ERFBERTable, and matching properties in both row classes.
			Me.Columns.Add(_ERFBETEILBER_VALUEDBColumn)
		End Sub

#End Region

#Region " Properties "


		''' <summary>
		''' Read-only accessors over the column fields. BV_ERFBERRowView resolves every one of its
		''' properties through them, so they must return the same instances that CreateColumns added
		''' to Columns.
		''' </summary>
		Public ReadOnly Property ERFBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ERFBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ERFBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property ERFBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		''' <summary>
		''' Backs the row-view property whose display name is simply 'ERFBER'; it wraps the child's
		''' VALUEDB, the value that BV_ERFBERRow.ERF reads and writes.
		''' </summary>
		Public ReadOnly Property ERFBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFBER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' Accessors for the ERFVIELZW1BER group; the VALUEDB one pairs with
		''' BV_ERFBERRow.ERFVIELZW1, the VALUE one with ERFVIELZW1_DESC.
		''' </summary>
		Public ReadOnly Property ERFVIELZW1BER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFVIELZW1BER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ERFVIELZW1BER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFVIELZW1BER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ERFVIELZW1BER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFVIELZW1BER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property ERFVIELZW1BER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFVIELZW1BER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ERFVIELZW1BER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFVIELZW1BER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' Accessors for the ERFVIELZW2BER group.
		''' </summary>
		Public ReadOnly Property ERFVIELZW2BER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFVIELZW2BER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ERFVIELZW2BER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFVIELZW2BER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ERFVIELZW2BER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFVIELZW2BER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property ERFVIELZW2BER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFVIELZW2BER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ERFVIELZW2BER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFVIELZW2BER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' Accessors for the ANTFAK1BER group.
		''' </summary>
		Public ReadOnly Property ANTFAK1BER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK1BER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ANTFAK1BER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK1BER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ANTFAK1BER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK1BER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property ANTFAK1BER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK1BER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ANTFAK1BER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK1BER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' Accessors for the ANTFAK2BER group.
		''' </summary>
		Public ReadOnly Property ANTFAK2BER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK2BER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ANTFAK2BER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK2BER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ANTFAK2BER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK2BER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property ANTFAK2BER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK2BER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ANTFAK2BER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK2BER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' Accessors for the ANTFAK3BER group.
		''' </summary>
		Public ReadOnly Property ANTFAK3BER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK3BER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ANTFAK3BER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK3BER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ANTFAK3BER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK3BER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property ANTFAK3BER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK3BER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ANTFAK3BER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _ANTFAK3BER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' Accessors for the ERFBETEILBER group, the last five view columns.
		''' </summary>
		Public ReadOnly Property ERFBETEILBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFBETEILBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ERFBETEILBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFBETEILBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ERFBETEILBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFBETEILBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property ERFBETEILBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFBETEILBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ERFBETEILBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _ERFBETEILBER_VALUEDBColumn
			End Get
		End Property

#End Region

		''' <summary>
		''' Wraps an inner row in a BV_ERFBERRowView bound to this view. The DirectCast throws
		''' InvalidCastException for any row that is not a BV_ERFBERTable.BV_ERFBERRow, so the view
		''' only works over rows produced by that table.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New BV_ERFBERRowView(Me, DirectCast(innerRow, BV_ERFBERTable.BV_ERFBERRow))
		End Function

		''' <summary>
		''' Reports the same type that NewRow creates; changing one without the other would make the
		''' two disagree.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(BV_ERFBERRowView)
			End Get
		End Property

#Region " BV_ERFBERTable "

		''' <summary>
		''' Table of the record rows. It carries IDX, PKEY and REFPKEY, owns the seven child tables
		''' and the relations to them, and builds views over itself through CreateView. It reports
		''' TableKind Specialized, while every child table reports Internal.
		''' </summary>
		Public Class BV_ERFBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "

			''' <summary>
			''' Column fields are ReadOnly and assigned in both constructors before AddColumns
			''' registers them; IDX defaults to 0, PKEY and REFPKEY to Nothing.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			''' <summary>
			''' PKEY is the only column flagged IsPKey. InitRow seeds it, every child relation uses
			''' it as the key side, and the row accessors look up the children by its value.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' REFPKEY is only read or written through the row's accessor here; no relation or
			''' lookup in this class uses the parent table's REFPKEY.
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

#End Region

#Region " Constructors "

			''' <summary>
			''' Parameterless constructor, used by Clone. It adds the three columns and calls
			''' InitClass but creates no child tables and no relations, so a table built this way
			''' lacks the seven children that the row accessors and the view look up by name.
			''' </summary>
			Protected Sub New()
				MyBase.New("BV_ERFBER")
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Constructor for a table under a P5AKTE parent. The order matters: AddColumns first,
			''' because CreateRelation looks up 'PKEY' through Columns; CreateChildTables next,
			''' because each relation fetches the child's REFPKEY column by table name; InitClass
			''' last, once columns, children and relations exist.
			''' </summary>
			Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
				MyBase.New("BV_ERFBER", parentTable)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.AddColumns()
				Me.CreateChildTables()
				' One relation per child table, named 'BV_ERFBER_' plus the child name, from this
				' table's PKEY to the child's REFPKEY. A child row belongs to the record whose
				' PKEY equals its REFPKEY, the same match the row's get-or-create accessors rely
				' on.
				MyBase.CreateRelation("BV_ERFBER_ERFBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ERFBER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_ERFBER_ERFVIELZW1BER", MyBase.Columns.Column("PKEY"), MyBase.Column("ERFVIELZW1BER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_ERFBER_ERFVIELZW2BER", MyBase.Columns.Column("PKEY"), MyBase.Column("ERFVIELZW2BER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_ERFBER_ANTFAK1BER", MyBase.Columns.Column("PKEY"), MyBase.Column("ANTFAK1BER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_ERFBER_ANTFAK2BER", MyBase.Columns.Column("PKEY"), MyBase.Column("ANTFAK2BER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_ERFBER_ANTFAK3BER", MyBase.Columns.Column("PKEY"), MyBase.Column("ANTFAK3BER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_ERFBER_ERFBETEILBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ERFBETEILBER", "REFPKEY"), True)
				Me.InitClass()
			End Sub

			''' <summary>
			''' Returns a table built through the parameterless constructor and copies only
			''' Expressions and ExtendedProperties into it. This method carries over no rows, child
			''' tables or relations, so the clone cannot serve the child accessors or the view.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim cln As ObroFen.Data.ModelTable = New BV_ERFBERTable()
				MyBase.Expressions.CopyTo(cln.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
				Return cln
			End Function

			''' <summary>
			''' Registers the three column fields in IDX, PKEY, REFPKEY order; both constructors
			''' call it right after creating the fields and before anything looks a column up by
			''' name.
			''' </summary>
			Protected Sub AddColumns()
				MyBase.Columns.Add(IDXColumn)
				MyBase.Columns.Add(PKEYColumn)
				MyBase.Columns.Add(REFPKEYColumn)
			End Sub

			''' <summary>
			''' Creates the seven child tables with Me as parent. The locals are never read again;
			''' later lookups by name (CreateRelation, the view's _tables, the row's
			''' GetSafeChildTableProperties) depend on the parentTable argument tying each child to
			''' this table. The method is Overridable, but the relations and the view's
			''' CreateColumns still expect all seven names to exist.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim BVERFBERColumnTableRef As New ERFBERTable(Me)
				Dim BVERFBERColumnTableRef1 As New ERFVIELZW1BERTable(Me)
				Dim BVERFBERColumnTableRef2 As New ERFVIELZW2BERTable(Me)
				Dim BVERFBERColumnTableRef3 As New ANTFAK1BERTable(Me)
				Dim BVERFBERColumnTableRef4 As New ANTFAK2BERTable(Me)
				Dim BVERFBERColumnTableRef5 As New ANTFAK3BERTable(Me)
				Dim BVERFBERColumnTableRef6 As New ERFBETEILBERTable(Me)
			End Sub

			''' <summary>
			''' Factory for views over this table. Without a parent row it returns a view of the
			''' whole table; for the four known parent types it casts the row and calls the matching
			''' BV_ERFBERView constructor with the relation; any other row type goes to the base
			''' implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New BV_ERFBERView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					Return New BV_ERFBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New BV_ERFBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is BV_ERFBERView.BV_ERFBERRowView Then
					Return New BV_ERFBERView(DirectCast(parentRow, BV_ERFBERView.BV_ERFBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow Then
					Return New BV_ERFBERView(DirectCast(parentRow, BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			''' <summary>
			''' Seeds a new row's primary key with its RowIdentifier, so each row has a key before
			''' any caller sets one.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates a typed BV_ERFBERRow and seeds its key; nothing here adds the row to the
			''' table, which stays a separate AddRow step, as in the child accessors of
			''' BV_ERFBERRow.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New BV_ERFBERRow(Me))
			End Function

			''' <summary>
			''' Must name the same type that NewRow creates.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(BV_ERFBERRow)
				End Get
			End Property

			''' <summary>
			''' The seven child tables return Internal instead, which sets this parent table apart
			''' from them.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Specialized
				End Get
			End Property

#End Region

#Region " BV_ERFBERRow "

			''' <summary>
			''' Typed row of BV_ERFBERTable. Besides its three own columns it offers, for each of
			''' the seven child tables, a *_Row accessor that finds or creates the linked child row
			''' and a pair of string properties: one reading and writing the child's VALUEDB, a
			''' _DESC one reading its VALUE.
			''' </summary>
			Public Class BV_ERFBERRow
				Inherits ObroFen.Data.ModelRow

#Region " Properties "

				''' <summary>
				''' Every accessor casts _container to BV_ERFBERTable to reach the column field; a
				''' row whose container is of another type throws InvalidCastException here.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BV_ERFBERTable).IDXColumn)
					End Get
					Set(ByVal Value As Integer)
						MyBase.Set(DirectCast(MyBase._container, BV_ERFBERTable).IDXColumn, Value)
					End Set
				End Property
				''' <summary>
				''' PKEY is the key the child accessors search for in each child's REFPKEY index.
				''' Changing it after children exist leaves them holding the old value, so the next
				''' accessor call no longer finds them and creates fresh children.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BV_ERFBERTable).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, BV_ERFBERTable).PKEYColumn, Value)
					End Set
				End Property
				''' <summary>
				''' Plain accessor over REFPKEY; none of the child lookups in this row read it.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BV_ERFBERTable).REFPKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, BV_ERFBERTable).REFPKEYColumn, Value)
					End Set
				End Property

#Region " Properties "

				''' <summary>
				''' Finds the ERFBER child of this row, creating it if absent. The REFPKEY index of
				''' the child table is queried with this row's PKEY; on a hit the first row is
				''' returned, on a miss a new row gets a fresh key and this row's PKEY as REFPKEY,
				''' is added and returned. A plain read can therefore add a row to the child table.
				''' </summary>
				Public ReadOnly Property ERFBER_Row() As ERFBERTable.ERFBERRow
					Get
						' GetSafeChildTableProperties resolves the child table by the name its
						' constructor uses; the cast assumes the entry is an ERFBERTable.
						Dim SubTableRef As ERFBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ERFBER"), ERFBERTable)
						' Index over the single REFPKEY column, queried with this row's PKEY; the
						' result holds every child row pointing at this record.
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(SubTableRef, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {SubTableRef.REFPKEYColumn}).Rows(Me.PKEY)
						' When several children match, only rows(0) is returned and the others are
						' never touched by this accessor or the properties built on it.
						If rows.Count <> 0 Then
							Return DirectCast(rows(0), ERFBERTable.ERFBERRow)
						Else
							' NewRow only creates and seeds the row; it is not yet in the table,
							' which is why AddRow follows.
							Dim newrow As ERFBERTable.ERFBERRow = DirectCast(SubTableRef.NewRow(), ERFBERTable.ERFBERRow)
							' The key seeded by InitRow is replaced with
							' Guid.NewGuid().ToString("N"): 32 hexadecimal digits without hyphens
							' or braces.
							newrow.PKEY = Guid.NewGuid().ToString("N")
							' REFPKEY is the value the index lookup above matches on, so it is set
							' to this row's PKEY before the row is added.
							newrow.REFPKEY = Me.PKEY
							DirectCast(SubTableRef, ObroFen.Data.ModelTable).AddRow(newrow)
							Return newrow
						End If
					End Get
				End Property
				''' <summary>
				''' Reads and writes the ERFBER child's VALUEDB. The setter fetches the child once
				''' through ERFBER_Row, creating it if missing, and writes only when the comparer
				''' reports a difference. Example: on a fresh record ERF first reads Nothing, the
				''' column default; after ERF = "X" both ERF and ERF_DESC return "X"; assigning "X"
				''' again writes nothing.
				''' </summary>
				Public Property ERF() As String
					Get
						Return Me.ERFBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						Dim ref1 As ERFBERTable.ERFBERRow = Me.ERFBER_Row
						' Equality is decided by CommonFunctions.Compare.String; only on
						' inequality are the columns written, so a repeated assignment leaves both
						' untouched.
						If Not CommonFunctions.Compare.String.Invoke(ref1.VALUEDB, value) Then
							ref1.VALUEDB = value
							' VALUE receives the same string as VALUEDB, so after a set through
							' this property ERF_DESC mirrors ERF; a different description can only
							' come from writing VALUE on the child row directly.
							ref1.VALUE = value
						End If
						' Clearing the local has no effect on the child row, which stays in the
						' child table.
						ref1 = Nothing
					End Set
				End Property
				''' <summary>
				''' Returns the child's VALUE; it goes through ERFBER_Row like ERF and so may create
				''' the child row on its first read.
				''' </summary>
				Public ReadOnly Property ERF_DESC() As String
					Get
						Return Me.ERFBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Same get-or-create lookup as ERFBER_Row against ERFVIELZW1BER, with a fresh GUID
				''' key and this row's PKEY as REFPKEY when no child exists.
				''' </summary>
				Public ReadOnly Property ERFVIELZW1BER_Row() As ERFVIELZW1BERTable.ERFVIELZW1BERRow
					Get
						Dim SubTableRef As ERFVIELZW1BERTable = DirectCast(MyBase.GetSafeChildTableProperties("ERFVIELZW1BER"), ERFVIELZW1BERTable)
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(SubTableRef, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {SubTableRef.REFPKEYColumn}).Rows(Me.PKEY)
						If rows.Count <> 0 Then
							Return DirectCast(rows(0), ERFVIELZW1BERTable.ERFVIELZW1BERRow)
						Else
							Dim newrow As ERFVIELZW1BERTable.ERFVIELZW1BERRow = DirectCast(SubTableRef.NewRow(), ERFVIELZW1BERTable.ERFVIELZW1BERRow)
							newrow.PKEY = Guid.NewGuid().ToString("N")
							newrow.REFPKEY = Me.PKEY
							DirectCast(SubTableRef, ObroFen.Data.ModelTable).AddRow(newrow)
							Return newrow
						End If
					End Get
				End Property
				''' <summary>
				''' VALUEDB and VALUE pair for ERFVIELZW1BER, with the same write-only-on-change
				''' setter that copies the value into both columns.
				''' </summary>
				Public Property ERFVIELZW1() As String
					Get
						Return Me.ERFVIELZW1BER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						Dim ref1 As ERFVIELZW1BERTable.ERFVIELZW1BERRow = Me.ERFVIELZW1BER_Row
						If Not CommonFunctions.Compare.String.Invoke(ref1.VALUEDB, value) Then
							ref1.VALUEDB = value
							ref1.VALUE = value
						End If
						ref1 = Nothing
					End Set
				End Property
				''' <summary>
				''' Description side of the ERFVIELZW1BER pair; reading it can create the child row.
				''' </summary>
				Public ReadOnly Property ERFVIELZW1_DESC() As String
					Get
						Return Me.ERFVIELZW1BER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Get-or-create lookup against ERFVIELZW2BER, matching on REFPKEY equal to this
				''' row's PKEY and returning the first hit.
				''' </summary>
				Public ReadOnly Property ERFVIELZW2BER_Row() As ERFVIELZW2BERTable.ERFVIELZW2BERRow
					Get
						Dim SubTableRef As ERFVIELZW2BERTable = DirectCast(MyBase.GetSafeChildTableProperties("ERFVIELZW2BER"), ERFVIELZW2BERTable)
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(SubTableRef, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {SubTableRef.REFPKEYColumn}).Rows(Me.PKEY)
						If rows.Count <> 0 Then
							Return DirectCast(rows(0), ERFVIELZW2BERTable.ERFVIELZW2BERRow)
						Else
							Dim newrow As ERFVIELZW2BERTable.ERFVIELZW2BERRow = DirectCast(SubTableRef.NewRow(), ERFVIELZW2BERTable.ERFVIELZW2BERRow)
							newrow.PKEY = Guid.NewGuid().ToString("N")
							newrow.REFPKEY = Me.PKEY
							DirectCast(SubTableRef, ObroFen.Data.ModelTable).AddRow(newrow)
							Return newrow
						End If
					End Get
				End Property
				''' <summary>
				''' VALUEDB and VALUE pair for ERFVIELZW2BER; setting it fetches or creates the
				''' child once and writes both columns only on change.
				''' </summary>
				Public Property ERFVIELZW2() As String
					Get
						Return Me.ERFVIELZW2BER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						Dim ref1 As ERFVIELZW2BERTable.ERFVIELZW2BERRow = Me.ERFVIELZW2BER_Row
						If Not CommonFunctions.Compare.String.Invoke(ref1.VALUEDB, value) Then
							ref1.VALUEDB = value
							ref1.VALUE = value
						End If
						ref1 = Nothing
					End Set
				End Property
				''' <summary>
				''' Reads VALUE of the ERFVIELZW2BER child, which matches ERFVIELZW2 unless VALUE
				''' was written elsewhere.
				''' </summary>
				Public ReadOnly Property ERFVIELZW2_DESC() As String
					Get
						Return Me.ERFVIELZW2BER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Get-or-create lookup against ANTFAK1BER; as with the others, extra matching rows
				''' beyond the first are ignored.
				''' </summary>
				Public ReadOnly Property ANTFAK1BER_Row() As ANTFAK1BERTable.ANTFAK1BERRow
					Get
						Dim SubTableRef As ANTFAK1BERTable = DirectCast(MyBase.GetSafeChildTableProperties("ANTFAK1BER"), ANTFAK1BERTable)
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(SubTableRef, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {SubTableRef.REFPKEYColumn}).Rows(Me.PKEY)
						If rows.Count <> 0 Then
							Return DirectCast(rows(0), ANTFAK1BERTable.ANTFAK1BERRow)
						Else
							Dim newrow As ANTFAK1BERTable.ANTFAK1BERRow = DirectCast(SubTableRef.NewRow(), ANTFAK1BERTable.ANTFAK1BERRow)
							newrow.PKEY = Guid.NewGuid().ToString("N")
							newrow.REFPKEY = Me.PKEY
							DirectCast(SubTableRef, ObroFen.Data.ModelTable).AddRow(newrow)
							Return newrow
						End If
					End Get
				End Property
				''' <summary>
				''' VALUEDB and VALUE pair for ANTFAK1BER with the same compare-then-write setter.
				''' </summary>
				Public Property ANTFAK1() As String
					Get
						Return Me.ANTFAK1BER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						Dim ref1 As ANTFAK1BERTable.ANTFAK1BERRow = Me.ANTFAK1BER_Row
						If Not CommonFunctions.Compare.String.Invoke(ref1.VALUEDB, value) Then
							ref1.VALUEDB = value
							ref1.VALUE = value
						End If
						ref1 = Nothing
					End Set
				End Property
				''' <summary>
				''' Description side of the ANTFAK1BER pair; reading it can add a child row.
				''' </summary>
				Public ReadOnly Property ANTFAK1_DESC() As String
					Get
						Return Me.ANTFAK1BER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Get-or-create lookup against ANTFAK2BER, resolved by the name 'ANTFAK2BER' that
				''' CreateChildTables registered.
				''' </summary>
				Public ReadOnly Property ANTFAK2BER_Row() As ANTFAK2BERTable.ANTFAK2BERRow
					Get
						Dim SubTableRef As ANTFAK2BERTable = DirectCast(MyBase.GetSafeChildTableProperties("ANTFAK2BER"), ANTFAK2BERTable)
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(SubTableRef, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {SubTableRef.REFPKEYColumn}).Rows(Me.PKEY)
						If rows.Count <> 0 Then
							Return DirectCast(rows(0), ANTFAK2BERTable.ANTFAK2BERRow)
						Else
							Dim newrow As ANTFAK2BERTable.ANTFAK2BERRow = DirectCast(SubTableRef.NewRow(), ANTFAK2BERTable.ANTFAK2BERRow)
							newrow.PKEY = Guid.NewGuid().ToString("N")
							newrow.REFPKEY = Me.PKEY
							DirectCast(SubTableRef, ObroFen.Data.ModelTable).AddRow(newrow)
							Return newrow
						End If
					End Get
				End Property
				''' <summary>
				''' VALUEDB and VALUE pair for ANTFAK2BER; an unchanged assignment writes neither
				''' column.
				''' </summary>
				Public Property ANTFAK2() As String
					Get
						Return Me.ANTFAK2BER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						Dim ref1 As ANTFAK2BERTable.ANTFAK2BERRow = Me.ANTFAK2BER_Row
						If Not CommonFunctions.Compare.String.Invoke(ref1.VALUEDB, value) Then
							ref1.VALUEDB = value
							ref1.VALUE = value
						End If
						ref1 = Nothing
					End Set
				End Property
				''' <summary>
				''' Reads VALUE of the ANTFAK2BER child through the get-or-create accessor.
				''' </summary>
				Public ReadOnly Property ANTFAK2_DESC() As String
					Get
						Return Me.ANTFAK2BER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Get-or-create lookup against ANTFAK3BER, giving a new child a GUID key and this
				''' row's PKEY as REFPKEY.
				''' </summary>
				Public ReadOnly Property ANTFAK3BER_Row() As ANTFAK3BERTable.ANTFAK3BERRow
					Get
						Dim SubTableRef As ANTFAK3BERTable = DirectCast(MyBase.GetSafeChildTableProperties("ANTFAK3BER"), ANTFAK3BERTable)
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(SubTableRef, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {SubTableRef.REFPKEYColumn}).Rows(Me.PKEY)
						If rows.Count <> 0 Then
							Return DirectCast(rows(0), ANTFAK3BERTable.ANTFAK3BERRow)
						Else
							Dim newrow As ANTFAK3BERTable.ANTFAK3BERRow = DirectCast(SubTableRef.NewRow(), ANTFAK3BERTable.ANTFAK3BERRow)
							newrow.PKEY = Guid.NewGuid().ToString("N")
							newrow.REFPKEY = Me.PKEY
							DirectCast(SubTableRef, ObroFen.Data.ModelTable).AddRow(newrow)
							Return newrow
						End If
					End Get
				End Property
				''' <summary>
				''' VALUEDB and VALUE pair for ANTFAK3BER with the same compare-then-write setter.
				''' </summary>
				Public Property ANTFAK3() As String
					Get
						Return Me.ANTFAK3BER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						Dim ref1 As ANTFAK3BERTable.ANTFAK3BERRow = Me.ANTFAK3BER_Row
						If Not CommonFunctions.Compare.String.Invoke(ref1.VALUEDB, value) Then
							ref1.VALUEDB = value
							ref1.VALUE = value
						End If
						ref1 = Nothing
					End Set
				End Property
				''' <summary>
				''' Description side of the ANTFAK3BER pair.
				''' </summary>
				Public ReadOnly Property ANTFAK3_DESC() As String
					Get
						Return Me.ANTFAK3BER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Get-or-create lookup against ERFBETEILBER, the seventh child table.
				''' </summary>
				Public ReadOnly Property ERFBETEILBER_Row() As ERFBETEILBERTable.ERFBETEILBERRow
					Get
						Dim SubTableRef As ERFBETEILBERTable = DirectCast(MyBase.GetSafeChildTableProperties("ERFBETEILBER"), ERFBETEILBERTable)
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(SubTableRef, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {SubTableRef.REFPKEYColumn}).Rows(Me.PKEY)
						If rows.Count <> 0 Then
							Return DirectCast(rows(0), ERFBETEILBERTable.ERFBETEILBERRow)
						Else
							Dim newrow As ERFBETEILBERTable.ERFBETEILBERRow = DirectCast(SubTableRef.NewRow(), ERFBETEILBERTable.ERFBETEILBERRow)
							newrow.PKEY = Guid.NewGuid().ToString("N")
							newrow.REFPKEY = Me.PKEY
							DirectCast(SubTableRef, ObroFen.Data.ModelTable).AddRow(newrow)
							Return newrow
						End If
					End Get
				End Property
				''' <summary>
				''' VALUEDB and VALUE pair for ERFBETEILBER; as with the other six, the setter
				''' copies the new string into both columns.
				''' </summary>
				Public Property ERFBETEIL() As String
					Get
						Return Me.ERFBETEILBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						Dim ref1 As ERFBETEILBERTable.ERFBETEILBERRow = Me.ERFBETEILBER_Row
						If Not CommonFunctions.Compare.String.Invoke(ref1.VALUEDB, value) Then
							ref1.VALUEDB = value
							ref1.VALUE = value
						End If
						ref1 = Nothing
					End Set
				End Property
				''' <summary>
				''' Reads VALUE of the ERFBETEILBER child; like every _DESC property it may create
				''' the child row.
				''' </summary>
				Public ReadOnly Property ERFBETEIL_DESC() As String
					Get
						Return Me.ERFBETEILBER_Row.VALUE
					End Get
				End Property

#End Region

#Region " Constructors "

				''' <summary>
				''' Rows are built only against a BV_ERFBERTable, the type every accessor casts
				''' _container back to.
				''' </summary>
				Public Sub New(ByVal table As BV_ERFBERTable)
					MyBase.New(table)
				End Sub

#End Region

#End Region

			End Class

#End Region

		End Class

#End Region

#Region " ERFBERTable "

		''' <summary>
		''' Child table for one value slot of a BV_ERFBER record: a key, a link to the parent, IDX
		''' and five string value columns. The six child tables after it have the same columns and
		''' members and differ only in table name and row type.
		''' </summary>
		Public Class ERFBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "

			''' <summary>
			''' PKEY carries IsPKey; REFPKEY holds the parent's PKEY and is the column the parent
			''' row indexes on; IDX defaults to 0 and every string column to Nothing.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			''' <summary>
			''' Of the five value columns, VALUEDB is what the parent's ERF property reads and
			''' writes and VALUE what ERF_DESC reads; all five are wrapped by the view under
			''' 'ERFBER_' prefixed names.
			''' </summary>
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region " Constructors "

			''' <summary>
			''' Parentless constructor, used by Clone; it sets up the same eight columns but ties
			''' the table to no parent.
			''' </summary>
			Protected Sub New()
				MyBase.New("ERFBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Called from BV_ERFBERTable.CreateChildTables with the parent table. The name passed
			''' here is the key by which the parent's relations, the view's CreateColumns and the
			''' row's ERFBER_Row accessor find this table.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_ERFBERTable)
				MyBase.New("ERFBER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Copy holding the column layout, Expressions and ExtendedProperties, built through
			''' the parentless constructor; rows are not copied here.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim cln As ObroFen.Data.ModelTable = New ERFBERTable()
				MyBase.Expressions.CopyTo(cln.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
				Return cln
			End Function

			''' <summary>
			''' Registers the eight column fields in declaration order; both constructors call it
			''' before InitClass.
			''' </summary>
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

			''' <summary>
			''' Seeds PKEY from RowIdentifier; when the parent row creates a child through its
			''' accessor, this seed is overwritten with a GUID string right after NewRow returns.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates an ERFBERRow and seeds its key; adding it to the table is a separate AddRow
			''' call, as the parent's accessor does.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New ERFBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(ERFBERRow)
				End Get
			End Property

			''' <summary>
			''' Internal, unlike the parent BV_ERFBERTable, which reports Specialized.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Internal
				End Get
			End Property

#End Region

#Region " ERFBERRow "

			''' <summary>
			''' Typed row over the eight ERFBER columns; each accessor casts _container to
			''' ERFBERTable to fetch its column, so the row works only inside that table type.
			''' </summary>
			Public Class ERFBERRow
				Inherits ObroFen.Data.ModelRow

#Region " Properties "

				''' <summary>
				''' PKEY holds either the seeded RowIdentifier or, for rows made by the parent's
				''' accessor, a 32-digit GUID string.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBERTable).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFBERTable).PKEYColumn, Value)
					End Set
				End Property
				''' <summary>
				''' REFPKEY must equal the owning record's PKEY for the parent's lookup to find this
				''' row.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBERTable).REFPKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFBERTable).REFPKEYColumn, Value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBERTable).IDXColumn)
					End Get
					Set(ByVal Value As Integer)
						MyBase.Set(DirectCast(MyBase._container, ERFBERTable).IDXColumn, Value)
					End Set
				End Property
				''' <summary>
				''' Description side of the pair; the parent's ERF setter overwrites it with the
				''' same string it writes to VALUEDB.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBERTable).VALUEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFBERTable).VALUEColumn, Value)
					End Set
				End Property
				''' <summary>
				''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are reached only through these
				''' accessors and the view's wrapped columns; no code here derives them from
				''' VALUEDB.
				''' </summary>
				Public Property VALUEFIC() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBERTable).VALUEFICColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFBERTable).VALUEFICColumn, Value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFBERTable).VALUEQMODEColumn, Value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFBERTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property
				''' <summary>
				''' Stored value returned by the parent's ERF; the parent compares it before
				''' writing, so unchanged assignments skip both sets.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBERTable).VALUEDBColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFBERTable).VALUEDBColumn, Value)
					End Set
				End Property

#End Region

#Region " Constructors "

				''' <summary>
				''' Rows are bound to an ERFBERTable, the type the accessors cast back to.
				''' </summary>
				Public Sub New(ByVal table As ERFBERTable)
					MyBase.New(table)
				End Sub

#End Region

			End Class

#End Region

		End Class

#End Region

#Region " ERFVIELZW1BERTable "

		''' <summary>
		''' Same layout and behaviour as ERFBERTable under the name ERFVIELZW1BER; the parent's
		''' ERFVIELZW1 and ERFVIELZW1_DESC properties use its VALUEDB and VALUE.
		''' </summary>
		Public Class ERFVIELZW1BERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region " Constructors "

			''' <summary>
			''' Parentless constructor, used by Clone.
			''' </summary>
			Protected Sub New()
				MyBase.New("ERFVIELZW1BER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Parent-linked constructor; the name 'ERFVIELZW1BER' must match the CreateColumns
			''' lookup, the BV_ERFBER_ERFVIELZW1BER relation and the ERFVIELZW1BER_Row accessor.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_ERFBERTable)
				MyBase.New("ERFVIELZW1BER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Copies expressions and extended properties only, through the parentless constructor.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim cln As ObroFen.Data.ModelTable = New ERFVIELZW1BERTable()
				MyBase.Expressions.CopyTo(cln.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
				Return cln
			End Function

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

			''' <summary>
			''' Key seed that the parent's accessor replaces with a GUID for rows it creates.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates and seeds a typed row without adding it to the table.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New ERFVIELZW1BERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(ERFVIELZW1BERRow)
				End Get
			End Property

			''' <summary>
			''' Internal, like every child table of BV_ERFBERTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Internal
				End Get
			End Property

#End Region

#Region " ERFVIELZW1BERRow "

			''' <summary>
			''' Typed row over the eight ERFVIELZW1BER columns, casting _container to
			''' ERFVIELZW1BERTable in each accessor.
			''' </summary>
			Public Class ERFVIELZW1BERRow
				Inherits ObroFen.Data.ModelRow

#Region " Properties "

				Public Property PKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW1BERTable).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW1BERTable).PKEYColumn, Value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW1BERTable).REFPKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW1BERTable).REFPKEYColumn, Value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW1BERTable).IDXColumn)
					End Get
					Set(ByVal Value As Integer)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW1BERTable).IDXColumn, Value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW1BERTable).VALUEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW1BERTable).VALUEColumn, Value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW1BERTable).VALUEFICColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW1BERTable).VALUEFICColumn, Value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW1BERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW1BERTable).VALUEQMODEColumn, Value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW1BERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW1BERTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property
				''' <summary>
				''' Value read and written by the parent's ERFVIELZW1 property.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW1BERTable).VALUEDBColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW1BERTable).VALUEDBColumn, Value)
					End Set
				End Property

#End Region

#Region " Constructors "

				''' <summary>
				''' Binds the row to its ERFVIELZW1BERTable.
				''' </summary>
				Public Sub New(ByVal table As ERFVIELZW1BERTable)
					MyBase.New(table)
				End Sub

#End Region

			End Class

#End Region

		End Class

#End Region

#Region " ERFVIELZW2BERTable "

		''' <summary>
		''' Same layout and behaviour as ERFBERTable under the name ERFVIELZW2BER, serving the
		''' parent's ERFVIELZW2 pair.
		''' </summary>
		Public Class ERFVIELZW2BERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region " Constructors "

			''' <summary>
			''' Parentless constructor, used by Clone.
			''' </summary>
			Protected Sub New()
				MyBase.New("ERFVIELZW2BER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Parent-linked constructor; the name must match the lookups in CreateColumns,
			''' CreateRelation and ERFVIELZW2BER_Row.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_ERFBERTable)
				MyBase.New("ERFVIELZW2BER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Copy with expressions and extended properties only.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim cln As ObroFen.Data.ModelTable = New ERFVIELZW2BERTable()
				MyBase.Expressions.CopyTo(cln.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
				Return cln
			End Function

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

			''' <summary>
			''' Key seed, replaced by a GUID for rows the parent accessor creates.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates and seeds a typed row; adding it to the table is left to the caller.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New ERFVIELZW2BERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(ERFVIELZW2BERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Internal
				End Get
			End Property

#End Region

#Region " ERFVIELZW2BERRow "

			''' <summary>
			''' Typed row over the ERFVIELZW2BER columns, casting _container to ERFVIELZW2BERTable.
			''' </summary>
			Public Class ERFVIELZW2BERRow
				Inherits ObroFen.Data.ModelRow

#Region " Properties "

				Public Property PKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW2BERTable).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW2BERTable).PKEYColumn, Value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW2BERTable).REFPKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW2BERTable).REFPKEYColumn, Value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW2BERTable).IDXColumn)
					End Get
					Set(ByVal Value As Integer)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW2BERTable).IDXColumn, Value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW2BERTable).VALUEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW2BERTable).VALUEColumn, Value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW2BERTable).VALUEFICColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW2BERTable).VALUEFICColumn, Value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW2BERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW2BERTable).VALUEQMODEColumn, Value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW2BERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW2BERTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property
				''' <summary>
				''' Value behind the parent's ERFVIELZW2 property.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFVIELZW2BERTable).VALUEDBColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFVIELZW2BERTable).VALUEDBColumn, Value)
					End Set
				End Property

#End Region

#Region " Constructors "

				''' <summary>
				''' Binds the row to its ERFVIELZW2BERTable.
				''' </summary>
				Public Sub New(ByVal table As ERFVIELZW2BERTable)
					MyBase.New(table)
				End Sub

#End Region

			End Class

#End Region

		End Class

#End Region

#Region " ANTFAK1BERTable "

		''' <summary>
		''' Same layout and behaviour as ERFBERTable under the name ANTFAK1BER, serving the parent's
		''' ANTFAK1 pair.
		''' </summary>
		Public Class ANTFAK1BERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region " Constructors "

			''' <summary>
			''' Parentless constructor, used by Clone.
			''' </summary>
			Protected Sub New()
				MyBase.New("ANTFAK1BER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Parent-linked constructor; the name 'ANTFAK1BER' ties this table to its relation,
			''' its view columns and the ANTFAK1BER_Row accessor.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_ERFBERTable)
				MyBase.New("ANTFAK1BER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Copy with expressions and extended properties only.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim cln As ObroFen.Data.ModelTable = New ANTFAK1BERTable()
				MyBase.Expressions.CopyTo(cln.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
				Return cln
			End Function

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

			''' <summary>
			''' Key seed, replaced by a GUID for rows the parent accessor creates.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates and seeds a typed row without adding it.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New ANTFAK1BERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(ANTFAK1BERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Internal
				End Get
			End Property

#End Region

#Region " ANTFAK1BERRow "

			''' <summary>
			''' Typed row over the ANTFAK1BER columns, casting _container to ANTFAK1BERTable.
			''' </summary>
			Public Class ANTFAK1BERRow
				Inherits ObroFen.Data.ModelRow

#Region " Properties "

				Public Property PKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK1BERTable).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK1BERTable).PKEYColumn, Value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK1BERTable).REFPKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK1BERTable).REFPKEYColumn, Value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK1BERTable).IDXColumn)
					End Get
					Set(ByVal Value As Integer)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK1BERTable).IDXColumn, Value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK1BERTable).VALUEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK1BERTable).VALUEColumn, Value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK1BERTable).VALUEFICColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK1BERTable).VALUEFICColumn, Value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK1BERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK1BERTable).VALUEQMODEColumn, Value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK1BERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK1BERTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property
				''' <summary>
				''' Value behind the parent's ANTFAK1 property.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK1BERTable).VALUEDBColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK1BERTable).VALUEDBColumn, Value)
					End Set
				End Property

#End Region

#Region " Constructors "

				''' <summary>
				''' Binds the row to its ANTFAK1BERTable.
				''' </summary>
				Public Sub New(ByVal table As ANTFAK1BERTable)
					MyBase.New(table)
				End Sub

#End Region

			End Class

#End Region

		End Class

#End Region

#Region " ANTFAK2BERTable "

		''' <summary>
		''' Same layout and behaviour as ERFBERTable under the name ANTFAK2BER, serving the parent's
		''' ANTFAK2 pair.
		''' </summary>
		Public Class ANTFAK2BERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region " Constructors "

			''' <summary>
			''' Parentless constructor, used by Clone.
			''' </summary>
			Protected Sub New()
				MyBase.New("ANTFAK2BER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Parent-linked constructor; the name 'ANTFAK2BER' must match every lookup of this
			''' table by name.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_ERFBERTable)
				MyBase.New("ANTFAK2BER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Copy with expressions and extended properties only.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim cln As ObroFen.Data.ModelTable = New ANTFAK2BERTable()
				MyBase.Expressions.CopyTo(cln.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
				Return cln
			End Function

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

			''' <summary>
			''' Key seed, replaced by a GUID for rows the parent accessor creates.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates and seeds a typed row without adding it.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New ANTFAK2BERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(ANTFAK2BERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Internal
				End Get
			End Property

#End Region

#Region " ANTFAK2BERRow "

			''' <summary>
			''' Typed row over the ANTFAK2BER columns, casting _container to ANTFAK2BERTable.
			''' </summary>
			Public Class ANTFAK2BERRow
				Inherits ObroFen.Data.ModelRow

#Region " Properties "

				Public Property PKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK2BERTable).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK2BERTable).PKEYColumn, Value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK2BERTable).REFPKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK2BERTable).REFPKEYColumn, Value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK2BERTable).IDXColumn)
					End Get
					Set(ByVal Value As Integer)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK2BERTable).IDXColumn, Value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK2BERTable).VALUEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK2BERTable).VALUEColumn, Value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK2BERTable).VALUEFICColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK2BERTable).VALUEFICColumn, Value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK2BERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK2BERTable).VALUEQMODEColumn, Value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK2BERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK2BERTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property
				''' <summary>
				''' Value behind the parent's ANTFAK2 property.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK2BERTable).VALUEDBColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK2BERTable).VALUEDBColumn, Value)
					End Set
				End Property

#End Region

#Region " Constructors "

				''' <summary>
				''' Binds the row to its ANTFAK2BERTable.
				''' </summary>
				Public Sub New(ByVal table As ANTFAK2BERTable)
					MyBase.New(table)
				End Sub

#End Region

			End Class

#End Region

		End Class

#End Region

#Region " ANTFAK3BERTable "

		''' <summary>
		''' Same layout and behaviour as ERFBERTable under the name ANTFAK3BER, serving the parent's
		''' ANTFAK3 pair.
		''' </summary>
		Public Class ANTFAK3BERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region " Constructors "

			''' <summary>
			''' Parentless constructor, used by Clone.
			''' </summary>
			Protected Sub New()
				MyBase.New("ANTFAK3BER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Parent-linked constructor; the name 'ANTFAK3BER' must match every lookup of this
			''' table by name.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_ERFBERTable)
				MyBase.New("ANTFAK3BER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Copy with expressions and extended properties only.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim cln As ObroFen.Data.ModelTable = New ANTFAK3BERTable()
				MyBase.Expressions.CopyTo(cln.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
				Return cln
			End Function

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

			''' <summary>
			''' Key seed, replaced by a GUID for rows the parent accessor creates.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates and seeds a typed row without adding it.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New ANTFAK3BERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(ANTFAK3BERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Internal
				End Get
			End Property

#End Region

#Region " ANTFAK3BERRow "

			''' <summary>
			''' Typed row over the ANTFAK3BER columns, casting _container to ANTFAK3BERTable.
			''' </summary>
			Public Class ANTFAK3BERRow
				Inherits ObroFen.Data.ModelRow

#Region " Properties "

				Public Property PKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK3BERTable).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK3BERTable).PKEYColumn, Value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK3BERTable).REFPKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK3BERTable).REFPKEYColumn, Value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK3BERTable).IDXColumn)
					End Get
					Set(ByVal Value As Integer)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK3BERTable).IDXColumn, Value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK3BERTable).VALUEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK3BERTable).VALUEColumn, Value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK3BERTable).VALUEFICColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK3BERTable).VALUEFICColumn, Value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK3BERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK3BERTable).VALUEQMODEColumn, Value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK3BERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK3BERTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property
				''' <summary>
				''' Value behind the parent's ANTFAK3 property.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ANTFAK3BERTable).VALUEDBColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ANTFAK3BERTable).VALUEDBColumn, Value)
					End Set
				End Property

#End Region

#Region " Constructors "

				''' <summary>
				''' Binds the row to its ANTFAK3BERTable.
				''' </summary>
				Public Sub New(ByVal table As ANTFAK3BERTable)
					MyBase.New(table)
				End Sub

#End Region

			End Class

#End Region

		End Class

#End Region

#Region " ERFBETEILBERTable "

		''' <summary>
		''' Same layout and behaviour as ERFBERTable under the name ERFBETEILBER, the last of the
		''' seven children, serving the parent's ERFBETEIL pair.
		''' </summary>
		Public Class ERFBETEILBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region " Constructors "

			''' <summary>
			''' Parentless constructor, used by Clone.
			''' </summary>
			Protected Sub New()
				MyBase.New("ERFBETEILBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Parent-linked constructor; the name 'ERFBETEILBER' must match the CreateColumns
			''' lookup, the BV_ERFBER_ERFBETEILBER relation and ERFBETEILBER_Row.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_ERFBERTable)
				MyBase.New("ERFBETEILBER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With { _
				 .IsPKey = True _
				}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Copy with expressions and extended properties only.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim cln As ObroFen.Data.ModelTable = New ERFBETEILBERTable()
				MyBase.Expressions.CopyTo(cln.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
				Return cln
			End Function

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

			''' <summary>
			''' Key seed, replaced by a GUID for rows the parent accessor creates.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates and seeds a typed row without adding it.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New ERFBETEILBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(ERFBETEILBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Internal
				End Get
			End Property

#End Region

#Region " ERFBETEILBERRow "

			''' <summary>
			''' Typed row over the ERFBETEILBER columns, casting _container to ERFBETEILBERTable.
			''' </summary>
			Public Class ERFBETEILBERRow
				Inherits ObroFen.Data.ModelRow

#Region " Properties "

				Public Property PKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBETEILBERTable).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFBETEILBERTable).PKEYColumn, Value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBETEILBERTable).REFPKEYColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFBETEILBERTable).REFPKEYColumn, Value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBETEILBERTable).IDXColumn)
					End Get
					Set(ByVal Value As Integer)
						MyBase.Set(DirectCast(MyBase._container, ERFBETEILBERTable).IDXColumn, Value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBETEILBERTable).VALUEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFBETEILBERTable).VALUEColumn, Value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBETEILBERTable).VALUEFICColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFBETEILBERTable).VALUEFICColumn, Value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBETEILBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFBETEILBERTable).VALUEQMODEColumn, Value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBETEILBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFBETEILBERTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property
				''' <summary>
				''' Value behind the parent's ERFBETEIL property.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return MyBase.Get(DirectCast(MyBase._container, ERFBETEILBERTable).VALUEDBColumn)
					End Get
					Set(ByVal Value As String)
						MyBase.Set(DirectCast(MyBase._container, ERFBETEILBERTable).VALUEDBColumn, Value)
					End Set
				End Property

#End Region

#Region " Constructors "

				''' <summary>
				''' Binds the row to its ERFBETEILBERTable.
				''' </summary>
				Public Sub New(ByVal table As ERFBETEILBERTable)
					MyBase.New(table)
				End Sub

#End Region

			End Class

#End Region

		End Class

#End Region

#Region " BV_ERFBERRowView "

		Partial Public Class BV_ERFBERRowView
			Inherits ModelRowView

#Region " Properties "

			''' <summary>
			''' Row-level access to the view's flattened columns. Each property casts _container to
			''' BV_ERFBERView, takes the matching view column and casts it to ModelColumn(Of String)
			''' so the string Get and Set apply. DisplayName labels a VALUE column with a _DESC
			''' suffix and a VALUEDB column with the bare child-table name, so tools reading
			''' DisplayName show 'ERFBER' for the stored value and 'ERFBER_DESC' for the
			''' description, matching ERF and ERF_DESC on the table row.
			''' </summary>
			<System.ComponentModel.DisplayName("ERFBER_DESC")>
			Public Property ERFBER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBER_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBER_VALUEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their property names as display
			''' names; only VALUE and VALUEDB are relabelled.
			''' </summary>
			<System.ComponentModel.DisplayName("ERFBER_VALUEFIC")>
			Public Property ERFBER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBER_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBER_VALUEFICColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ERFBER_VALUEQMODE")>
			Public Property ERFBER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBER_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ERFBER_VALUEINFOCONDPARAM")>
			Public Property ERFBER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' Stored value of the ERFBER child, shown under the bare name 'ERFBER'.
			''' </summary>
			<System.ComponentModel.DisplayName("ERFBER")>
			Public Property ERFBER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBER_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBER_VALUEDBColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' Description of the ERFVIELZW1BER child, shown as 'ERFVIELZW1BER_DESC'.
			''' </summary>
			<System.ComponentModel.DisplayName("ERFVIELZW1BER_DESC")>
			Public Property ERFVIELZW1BER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW1BER_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW1BER_VALUEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ERFVIELZW1BER_VALUEFIC")>
			Public Property ERFVIELZW1BER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW1BER_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW1BER_VALUEFICColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ERFVIELZW1BER_VALUEQMODE")>
			Public Property ERFVIELZW1BER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW1BER_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW1BER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ERFVIELZW1BER_VALUEINFOCONDPARAM")>
			Public Property ERFVIELZW1BER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW1BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW1BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' Stored value of the ERFVIELZW1BER child, shown as 'ERFVIELZW1BER'.
			''' </summary>
			<System.ComponentModel.DisplayName("ERFVIELZW1BER")>
			Public Property ERFVIELZW1BER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW1BER_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW1BER_VALUEDBColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' Description of the ERFVIELZW2BER child, shown with the _DESC suffix.
			''' </summary>
			<System.ComponentModel.DisplayName("ERFVIELZW2BER_DESC")>
			Public Property ERFVIELZW2BER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW2BER_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW2BER_VALUEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ERFVIELZW2BER_VALUEFIC")>
			Public Property ERFVIELZW2BER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW2BER_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW2BER_VALUEFICColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ERFVIELZW2BER_VALUEQMODE")>
			Public Property ERFVIELZW2BER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW2BER_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW2BER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ERFVIELZW2BER_VALUEINFOCONDPARAM")>
			Public Property ERFVIELZW2BER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW2BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW2BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' Stored value of the ERFVIELZW2BER child, shown under the bare table name.
			''' </summary>
			<System.ComponentModel.DisplayName("ERFVIELZW2BER")>
			Public Property ERFVIELZW2BER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW2BER_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFVIELZW2BER_VALUEDBColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' Description of the ANTFAK1BER child, shown with the _DESC suffix.
			''' </summary>
			<System.ComponentModel.DisplayName("ANTFAK1BER_DESC")>
			Public Property ANTFAK1BER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK1BER_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK1BER_VALUEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ANTFAK1BER_VALUEFIC")>
			Public Property ANTFAK1BER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK1BER_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK1BER_VALUEFICColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ANTFAK1BER_VALUEQMODE")>
			Public Property ANTFAK1BER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK1BER_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK1BER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ANTFAK1BER_VALUEINFOCONDPARAM")>
			Public Property ANTFAK1BER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK1BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK1BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' Stored value of the ANTFAK1BER child, shown under the bare table name.
			''' </summary>
			<System.ComponentModel.DisplayName("ANTFAK1BER")>
			Public Property ANTFAK1BER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK1BER_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK1BER_VALUEDBColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' Description of the ANTFAK2BER child, shown with the _DESC suffix.
			''' </summary>
			<System.ComponentModel.DisplayName("ANTFAK2BER_DESC")>
			Public Property ANTFAK2BER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK2BER_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK2BER_VALUEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ANTFAK2BER_VALUEFIC")>
			Public Property ANTFAK2BER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK2BER_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK2BER_VALUEFICColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ANTFAK2BER_VALUEQMODE")>
			Public Property ANTFAK2BER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK2BER_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK2BER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ANTFAK2BER_VALUEINFOCONDPARAM")>
			Public Property ANTFAK2BER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK2BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK2BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' Stored value of the ANTFAK2BER child, shown under the bare table name.
			''' </summary>
			<System.ComponentModel.DisplayName("ANTFAK2BER")>
			Public Property ANTFAK2BER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK2BER_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK2BER_VALUEDBColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' Description of the ANTFAK3BER child, shown with the _DESC suffix.
			''' </summary>
			<System.ComponentModel.DisplayName("ANTFAK3BER_DESC")>
			Public Property ANTFAK3BER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK3BER_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK3BER_VALUEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ANTFAK3BER_VALUEFIC")>
			Public Property ANTFAK3BER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK3BER_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK3BER_VALUEFICColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ANTFAK3BER_VALUEQMODE")>
			Public Property ANTFAK3BER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK3BER_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK3BER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ANTFAK3BER_VALUEINFOCONDPARAM")>
			Public Property ANTFAK3BER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK3BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK3BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' Stored value of the ANTFAK3BER child, shown under the bare table name.
			''' </summary>
			<System.ComponentModel.DisplayName("ANTFAK3BER")>
			Public Property ANTFAK3BER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK3BER_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ANTFAK3BER_VALUEDBColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' Description of the ERFBETEILBER child, shown with the _DESC suffix.
			''' </summary>
			<System.ComponentModel.DisplayName("ERFBETEILBER_DESC")>
			Public Property ERFBETEILBER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBETEILBER_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBETEILBER_VALUEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ERFBETEILBER_VALUEFIC")>
			Public Property ERFBETEILBER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBETEILBER_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBETEILBER_VALUEFICColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ERFBETEILBER_VALUEQMODE")>
			Public Property ERFBETEILBER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBETEILBER_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBETEILBER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ERFBETEILBER_VALUEINFOCONDPARAM")>
			Public Property ERFBETEILBER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBETEILBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBETEILBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
				End Set
			End Property
			''' <summary>
			''' Stored value of the ERFBETEILBER child, the last of the 35 view properties; like the
			''' others it depends on CreateColumns having filled the column it reads.
			''' </summary>
			<System.ComponentModel.DisplayName("ERFBETEILBER")>
			Public Property ERFBETEILBER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBETEILBER_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					MyBase.Set(DirectCast(DirectCast(MyBase._container, BV_ERFBERView).ERFBETEILBER_VALUEDBColumn, ModelColumn(Of String)), Value)
				End Set
			End Property

#End Region

		End Class

#End Region

	End Class

End Namespace
