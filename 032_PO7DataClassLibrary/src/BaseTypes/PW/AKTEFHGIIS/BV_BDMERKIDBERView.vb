' Defines a view-style data model that joins one table to three child tables and flattens ten
' string columns from each child into a single view row. BV_BDMERKIDBERTable has only IDX, PKEY
' and REFPKEY columns of its own. Its public constructor creates the three child tables and
' relates its PKEY to each child's REFPKEY. Each table row reaches its child rows through
' get-or-create properties that layer a stored value and a description on top. BV_BDMERKIDBERView
' builds thirty two-type columns in CreateColumns that point at the child tables' columns, and
' wraps inner rows in BV_BDMERKIDBERRowView, whose properties read and write through those
' columns. CreateColumns finds the child tables by the same names the child tables pass to their
' base constructors, so those names must stay in step.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTEFHGIIS
    Partial Public Class BV_BDMERKIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Thirty view columns, ten per child table, always in the same suffix order: ID, IDFIC,
		''' IDQMODE, IDINFOCONDPARAM, IDDB, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM,
		''' VALUEDB. They hold Nothing until CreateColumns assigns them, so the public Column
		''' properties below return Nothing if they are read earlier.
		''' </summary>
		Protected _BDMERKIDBER_IDColumn As ModelColumn(Of String, String)
		Protected _BDMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
		Protected _BDMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
		Protected _BDMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BDMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' VALUE of the BDMERKIDBER child is the column the row view labels BDMERKIDBER_DESC.
		''' </summary>
		Protected _BDMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _BDMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _BDMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _BDMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		''' <summary>
		''' VALUEDB of the BDMERKIDBER child is the column the row view labels with the bare name
		''' BDMERKIDBER.
		''' </summary>
		Protected _BDMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' The second group of ten mirrors the BDMERKDTIDBER child table in the same suffix order
		''' as the first group.
		''' </summary>
		Protected _BDMERKDTIDBER_IDColumn As ModelColumn(Of String, String)
		Protected _BDMERKDTIDBER_IDFICColumn As ModelColumn(Of String, String)
		Protected _BDMERKDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
		Protected _BDMERKDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BDMERKDTIDBER_IDDBColumn As ModelColumn(Of String, String)
		Protected _BDMERKDTIDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _BDMERKDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _BDMERKDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _BDMERKDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BDMERKDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' The third group of ten mirrors the BDMERKPERSIDBER child table in the same suffix order.
		''' </summary>
		Protected _BDMERKPERSIDBER_IDColumn As ModelColumn(Of String, String)
		Protected _BDMERKPERSIDBER_IDFICColumn As ModelColumn(Of String, String)
		Protected _BDMERKPERSIDBER_IDQMODEColumn As ModelColumn(Of String, String)
		Protected _BDMERKPERSIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BDMERKPERSIDBER_IDDBColumn As ModelColumn(Of String, String)
		Protected _BDMERKPERSIDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _BDMERKPERSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _BDMERKPERSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BDMERKPERSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Builds a view directly over a BV_BDMERKIDBERTable with no parent row. CreateView uses
		''' this overload when it receives no parent row. All five constructors pass the same view
		''' name to the base class and differ only in what they scope the view to.
		''' </summary>
		Public Sub New(ByVal mt As BV_BDMERKIDBERTable)
			MyBase.New("P5AKTE_BV_BDMERKIDBER", mt)
		End Sub

		''' <summary>
		''' Builds a view scoped to a P5AKTE row view through the given relation. CreateView picks
		''' this overload when the parent row is a P5AKTERowView.
		''' </summary>
		Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
			MyBase.New("P5AKTE_BV_BDMERKIDBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the previous overload, but for a P5AKTERow instead of its row view.
		''' </summary>
		Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
			MyBase.New("P5AKTE_BV_BDMERKIDBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Accepts a row view of this same view type as parent, so a view can be nested under one
		''' of its own rows through the given relation.
		''' </summary>
		Public Sub New(parentRow As BV_BDMERKIDBERRowView, relation As ModelRelation)
			MyBase.New("P5AKTE_BV_BDMERKIDBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the previous overload, taking a BV_BDMERKIDBERRow instead of its row view.
		''' </summary>
		Public Sub New(parentRow As BV_BDMERKIDBERTable.BV_BDMERKIDBERRow, relation As ModelRelation)
			MyBase.New("P5AKTE_BV_BDMERKIDBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Creates the thirty view columns and adds them to Columns in field order, ten per child
		''' table. Each column gets a view-facing name of the form CHILD_SUFFIX and, as its source,
		''' the matching column object of the child table. The last two constructor arguments are
		''' Nothing for every column here. A new child column needs a field, a line here, a public
		''' accessor and a row-view property to match.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' The casts require _tables to be a PeerToPeerDictionary and each entry under these
			' keys to be of the typed table class. CType throws InvalidCastException otherwise.
			' The keys are the names the three child table constructors pass to MyBase.New.
			Dim childtable2 = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("BDMERKIDBER"), BDMERKIDBERTable)
			' Looks up the BDMERKDTIDBER child table the same way; its columns feed the second
			' group of ten view columns.
			Dim childtable4 = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("BDMERKDTIDBER"), BDMERKDTIDBERTable)
			' Looks up the BDMERKPERSIDBER child table; its columns feed the third group of ten
			' view columns.
			Dim childtable6 = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("BDMERKPERSIDBER"), BDMERKPERSIDBERTable)
			' Each pair of lines creates one view column bound to a child column and then
			' registers that same instance, so the field, its public accessor and the Columns
			' entry all refer to one object.
			_BDMERKIDBER_IDColumn = New ModelColumn(Of String, String)("BDMERKIDBER_ID", childtable2.IDColumn, Nothing, Nothing)
			Columns.Add(_BDMERKIDBER_IDColumn)
			_BDMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("BDMERKIDBER_IDFIC", childtable2.IDFICColumn, Nothing, Nothing)
			Columns.Add(_BDMERKIDBER_IDFICColumn)
			_BDMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BDMERKIDBER_IDQMODE", childtable2.IDQMODEColumn, Nothing, Nothing)
			Columns.Add(_BDMERKIDBER_IDQMODEColumn)
			_BDMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKIDBER_IDINFOCONDPARAM", childtable2.IDINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_BDMERKIDBER_IDINFOCONDPARAMColumn)
			_BDMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("BDMERKIDBER_IDDB", childtable2.IDDBColumn, Nothing, Nothing)
			Columns.Add(_BDMERKIDBER_IDDBColumn)
			' The child's VALUE column is exposed as BDMERKIDBER_VALUE. The table row's
			' BDMERK_DESC reads the same underlying column.
			_BDMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUE", childtable2.VALUEColumn, Nothing, Nothing)
			Columns.Add(_BDMERKIDBER_VALUEColumn)
			_BDMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEFIC", childtable2.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_BDMERKIDBER_VALUEFICColumn)
			_BDMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEQMODE", childtable2.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_BDMERKIDBER_VALUEQMODEColumn)
			_BDMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEINFOCONDPARAM", childtable2.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_BDMERKIDBER_VALUEINFOCONDPARAMColumn)
			' The child's VALUEDB column is the value the table row's BDMERK property reads and
			' compares before writing.
			_BDMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEDB", childtable2.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_BDMERKIDBER_VALUEDBColumn)
			' The second block repeats the same ten suffixes against childtable4, the
			' BDMERKDTIDBER table.
			_BDMERKDTIDBER_IDColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_ID", childtable4.IDColumn, Nothing, Nothing)
			Columns.Add(_BDMERKDTIDBER_IDColumn)
			_BDMERKDTIDBER_IDFICColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_IDFIC", childtable4.IDFICColumn, Nothing, Nothing)
			Columns.Add(_BDMERKDTIDBER_IDFICColumn)
			_BDMERKDTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_IDQMODE", childtable4.IDQMODEColumn, Nothing, Nothing)
			Columns.Add(_BDMERKDTIDBER_IDQMODEColumn)
			_BDMERKDTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_IDINFOCONDPARAM", childtable4.IDINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_BDMERKDTIDBER_IDINFOCONDPARAMColumn)
			_BDMERKDTIDBER_IDDBColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_IDDB", childtable4.IDDBColumn, Nothing, Nothing)
			Columns.Add(_BDMERKDTIDBER_IDDBColumn)
			_BDMERKDTIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUE", childtable4.VALUEColumn, Nothing, Nothing)
			Columns.Add(_BDMERKDTIDBER_VALUEColumn)
			_BDMERKDTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEFIC", childtable4.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_BDMERKDTIDBER_VALUEFICColumn)
			_BDMERKDTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEQMODE", childtable4.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_BDMERKDTIDBER_VALUEQMODEColumn)
			_BDMERKDTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEINFOCONDPARAM", childtable4.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_BDMERKDTIDBER_VALUEINFOCONDPARAMColumn)
			_BDMERKDTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEDB", childtable4.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_BDMERKDTIDBER_VALUEDBColumn)
			' The third block repeats the ten suffixes against childtable6, the BDMERKPERSIDBER
			' table.
			_BDMERKPERSIDBER_IDColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_ID", childtable6.IDColumn, Nothing, Nothing)
			Columns.Add(_BDMERKPERSIDBER_IDColumn)
			_BDMERKPERSIDBER_IDFICColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_IDFIC", childtable6.IDFICColumn, Nothing, Nothing)
			Columns.Add(_BDMERKPERSIDBER_IDFICColumn)
			_BDMERKPERSIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_IDQMODE", childtable6.IDQMODEColumn, Nothing, Nothing)
			Columns.Add(_BDMERKPERSIDBER_IDQMODEColumn)
			_BDMERKPERSIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_IDINFOCONDPARAM", childtable6.IDINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_BDMERKPERSIDBER_IDINFOCONDPARAMColumn)
			_BDMERKPERSIDBER_IDDBColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_IDDB", childtable6.IDDBColumn, Nothing, Nothing)
			Columns.Add(_BDMERKPERSIDBER_IDDBColumn)
			_BDMERKPERSIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUE", childtable6.VALUEColumn, Nothing, Nothing)
			Columns.Add(_BDMERKPERSIDBER_VALUEColumn)
			_BDMERKPERSIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEFIC", childtable6.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_BDMERKPERSIDBER_VALUEFICColumn)
			_BDMERKPERSIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEQMODE", childtable6.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_BDMERKPERSIDBER_VALUEQMODEColumn)
			_BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEINFOCONDPARAM", childtable6.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn)
			_BDMERKPERSIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEDB", childtable6.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_BDMERKPERSIDBER_VALUEDBColumn)
		End Sub

		''' <summary>
		''' Accessors for the view columns, each returning the field set by CreateColumns. The row
		''' view's typed properties call these to find the column they read or write.
		''' </summary>
		Public ReadOnly Property BDMERKIDBER_IDColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKIDBER_IDColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKIDBER_IDFICColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKIDBER_IDQMODEColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKIDBER_IDINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKIDBER_IDDBColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKIDBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKIDBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKIDBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKIDBER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' Accessors for the BDMERKDTIDBER group, same pattern as above.
		''' </summary>
		Public ReadOnly Property BDMERKDTIDBER_IDColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKDTIDBER_IDColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKDTIDBER_IDFICColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKDTIDBER_IDFICColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKDTIDBER_IDQMODEColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKDTIDBER_IDINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKDTIDBER_IDDBColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKDTIDBER_IDDBColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKDTIDBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKDTIDBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKDTIDBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKDTIDBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKDTIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKDTIDBER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' Accessors for the BDMERKPERSIDBER group, same pattern as above.
		''' </summary>
		Public ReadOnly Property BDMERKPERSIDBER_IDColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKPERSIDBER_IDColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKPERSIDBER_IDFICColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKPERSIDBER_IDFICColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKPERSIDBER_IDQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKPERSIDBER_IDQMODEColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKPERSIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKPERSIDBER_IDINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKPERSIDBER_IDDBColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKPERSIDBER_IDDBColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKPERSIDBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKPERSIDBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKPERSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKPERSIDBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKPERSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKPERSIDBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property BDMERKPERSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _BDMERKPERSIDBER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' Wraps an inner table row in the typed row view for this view. The CType to
		''' BV_BDMERKIDBERRow throws InvalidCastException if the inner row comes from another table
		''' type, so no row view is produced.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New BV_BDMERKIDBERRowView(Me, CType(innerRow, BV_BDMERKIDBERTable.BV_BDMERKIDBERRow))
		End Function
		''' <summary>
		''' Reports the row view type this view hands out, which is the same type NewRow constructs.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(BV_BDMERKIDBERRowView)
			End Get
		End Property
		Partial Public Class BV_BDMERKIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' These column objects are instance fields, so every table instance has its own. PKEY
			''' is the only one flagged as primary key, and IDX is the only integer column, taking 0
			''' where the string columns take Nothing.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {
				.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
		''' <summary>
		''' Parameterless constructor used by Clone. It adds the three columns and calls InitClass,
		''' but creates no child tables and no relations, so an instance built this way has none of
		''' the BDMERK children.
		''' </summary>
		Protected Sub New()
			MyBase.New("BV_BDMERKIDBER")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Builds the table under a P5AKTE parent, and the order of steps matters. The columns come
		''' first, so that Columns.Column("PKEY") finds PKEY. The child tables come next, so that
		''' Column(child, "REFPKEY") can resolve each child by name. The three relations follow, and
		''' InitClass runs last.
		''' </summary>
		Public Sub New(parentTable As P5AKTEView.P5AKTETable)
			MyBase.New("BV_BDMERKIDBER", parentTable)
			AddColumns()
			CreateChildTables()
			' Each relation ties this table's PKEY to a child's REFPKEY. This is the same pairing
			' the row's get-or-create properties use when they set a new child row's REFPKEY to
			' the parent row's PKEY.
			CreateRelation("BV_BDMERKIDBER_BDMERKIDBER", Columns.Column("PKEY"),
				Column("BDMERKIDBER", "REFPKEY"), True)
			CreateRelation("BV_BDMERKIDBER_BDMERKDTIDBER", Columns.Column("PKEY"),
				Column("BDMERKDTIDBER", "REFPKEY"), True)
			CreateRelation("BV_BDMERKIDBER_BDMERKPERSIDBER", Columns.Column("PKEY"),
				Column("BDMERKPERSIDBER", "REFPKEY"), True)
			InitClass()
		End Sub

		''' <summary>
		''' Returns a new table of this type that carries over Expressions and ExtendedProperties.
		''' No rows are copied here. Because the parameterless constructor is used, the result has
		''' no child tables or relations.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim cln As ObroFen.Data.ModelTable = New BV_BDMERKIDBERTable()
			Expressions.CopyTo(cln.Expressions)
			' ExtendedProperties is reached through a DirectCast of the clone to
			' ModelRowContainer; that cast throws InvalidCastException if the clone is not one.
			ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
			Return cln
		End Function

		''' <summary>
		''' Registers the table's three columns. Both constructors call this first, before anything
		''' reads Columns.
		''' </summary>
		Protected Sub AddColumns()
				Columns.Add(IDXColumn)
				Columns.Add(PKEYColumn)
				Columns.Add(REFPKEYColumn)
		End Sub

		''' <summary>
		''' Creates the three child tables with this table as parent. The locals are never read
		''' again; the only link left to each child is the parent table passed to its constructor,
		''' and the calling constructor then reaches the children by name. A subclass that overrides
		''' this still meets the three CreateRelation calls, which name all three children.
		''' </summary>
		Protected Overridable Sub CreateChildTables()
			Dim _BDMERKIDBER = New BDMERKIDBERTable(Me)
			Dim _BDMERKDTIDBER = New BDMERKDTIDBERTable(Me)
			Dim _BDMERKPERSIDBER = New BDMERKPERSIDBERTable(Me)
		End Sub

		''' <summary>
		''' Chooses the view constructor by the runtime type of parentRow, testing in order. Nothing
		''' gives an unscoped view over this table. A P5AKTE row view or row, or a row view or row
		''' of this view, gives a view scoped by parentRelation. Any other type falls through to the
		''' base implementation. Example: a BV_BDMERKIDBERRow parent fails the first three tests and
		''' reaches the fourth TypeOf test, which builds a view nested under that row.
		''' </summary>
		Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
					If parentRow Is Nothing Then
						Return New BV_BDMERKIDBERView(Me)
					ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
						Return New BV_BDMERKIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
					ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
						Return New BV_BDMERKIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
					ElseIf TypeOf parentRow Is BV_BDMERKIDBERView.BV_BDMERKIDBERRowView Then
						Return New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERView.BV_BDMERKIDBERRowView), parentRelation)
					ElseIf TypeOf parentRow Is BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow Then
						Return New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow), parentRelation)
					Else
						Return MyBase.CreateView(parentRelation, parentRow)
					End If
				End Function

		''' <summary>
		''' Seeds the primary key column with the row's RowIdentifier, so the key is filled in
		''' before NewRow returns the row.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Creates a typed row and passes it through InitRow, so the caller receives it with PKEY
		''' already set.
		''' </summary>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New BV_BDMERKIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
			End Get
		End Property

		''' <summary>
		''' This table reports IS_VIEW, while its three child tables report INHERIT_VIEW.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.IS_VIEW
			End Get
		End Property

			''' <summary>
			''' Typed row of the table. IDX, PKEY and REFPKEY read and write through the owning
			''' table's column fields. Three get-or-create properties reach the matching row in each
			''' child table, and each has a value and description pair on top.
			''' </summary>
			Public Class BV_BDMERKIDBERRow
			Inherits ObroFen.Data.ModelRow
				Public Sub New(table As BV_BDMERKIDBERTable)
					MyBase.New(table)
				End Sub

			''' <summary>
			''' Every accessor casts _container to BV_BDMERKIDBERTable to reach the column field. A
			''' row whose container is another table type throws InvalidCastException here.
			''' </summary>
			Public Property IDX As Integer
			Get
				Return Me.Get(CType(_container, BV_BDMERKIDBERTable).IDXColumn)
			End Get
			Set(value As Integer)
					Me.Set(CType(_container, BV_BDMERKIDBERTable).IDXColumn, value)
			End Set
		End Property
		''' <summary>
		''' PKEY is the value that child rows' REFPKEY is matched against. If PKEY changes after
		''' child rows exist, the next read of a child property finds no match for the new value and
		''' creates a fresh child row.
		''' </summary>
		Public Property PKEY As String
			Get
				Return Me.Get(CType(_container, BV_BDMERKIDBERTable).PKEYColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BV_BDMERKIDBERTable).PKEYColumn, value)
			End Set
		End Property
		Public Property REFPKEY As String
			Get
				Return Me.Get(CType(_container, BV_BDMERKIDBERTable).REFPKEYColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BV_BDMERKIDBERTable).REFPKEYColumn, value)
			End Set
		End Property

		''' <summary>
		''' Returns the BDMERKIDBER child row whose REFPKEY equals this row's PKEY, and creates one
		''' if there is none. Even a read such as BDMERK can therefore add a row to the child table
		''' on first use. When several child rows match, the first one in the index result is
		''' returned and the others are ignored.
		''' </summary>
		Public ReadOnly Property BDMERKIDBER_Row As BDMERKIDBERTable.BDMERKIDBERRow
			Get
				' The child table is fetched by its name and assigned to the typed local through
				' an implicit conversion.
				Dim t As BDMERKIDBERTable = GetSafeChildTableProperties("BDMERKIDBER")
				Dim col As ModelColumn = t.REFPKEYColumn
				' Child rows are found through the index kept for the REFPKEY column, looked up
				' with this row's PKEY.
				Dim coll As ModelRowCollection = t.IndexContainer.GetIndex(col).Rows(PKEY)
				' Count() is used as the condition directly: a non-zero count converts to True and
				' zero converts to False, which selects the create branch.
				If coll.Count() Then
					Return DirectCast(coll(0), BDMERKIDBERTable.BDMERKIDBERRow)
				Else
					' NewRow has already filled PKEY from the row identifier through InitRow. The
					' next line replaces it with a GUID in "N" format, which is 32 hex digits with
					' no hyphens. REFPKEY then ties the new row to this one.
					Dim result As BDMERKIDBERTable.BDMERKIDBERRow = t.NewRow()
					result.PKEY = Guid.NewGuid().ToString("N")
					result.REFPKEY = PKEY
					' The row is added only after both keys are set, so it enters the child table
					' already linked.
					t.AddRow(result)
					Return result
				End If
			End Get
		End Property
		''' <summary>
		''' BDMERK is stored in the child row's VALUEDB. The setter writes only when
		''' CommonFunctions.Compare.String reports a difference, and then it writes the same string
		''' to both VALUEDB and VALUE, so BDMERK_DESC reads back the new value as well. Example:
		''' with VALUEDB "A", setting "B" makes both columns "B", and setting "B" again writes
		''' nothing.
		''' </summary>
		Public Property BDMERK() As String
			Get
				Return BDMERKIDBER_Row.VALUEDB
			End Get
			Set(value As String)
				' With evaluates BDMERKIDBER_Row once, so the comparison and both writes act on
				' the same child row. The get-or-create step therefore runs once per set, not
				' three times.
				With BDMERKIDBER_Row
					If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                        .VALUEDB = value
						.VALUE = value
					End If
				End With
			End Set
		End Property
		''' <summary>
		''' Reads VALUE, which BDMERK's setter keeps equal to VALUEDB. Writing a child row's columns
		''' directly, or through the row view, can make the two differ.
		''' </summary>
		Public ReadOnly Property BDMERK_DESC() As String
			Get
				Return BDMERKIDBER_Row.VALUE
			End Get
		End Property

		''' <summary>
		''' Same get-or-create lookup as BDMERKIDBER_Row, run against the BDMERKDTIDBER child table.
		''' Reading it can add a row there.
		''' </summary>
		Public ReadOnly Property BDMERKDTIDBER_Row As BDMERKDTIDBERTable.BDMERKDTIDBERRow
			Get
				Dim t As BDMERKDTIDBERTable = GetSafeChildTableProperties("BDMERKDTIDBER")
				Dim col As ModelColumn = t.REFPKEYColumn
				Dim coll As ModelRowCollection = t.IndexContainer.GetIndex(col).Rows(PKEY)
				If coll.Count() Then
					Return DirectCast(coll(0), BDMERKDTIDBERTable.BDMERKDTIDBERRow)
				Else
					Dim result As BDMERKDTIDBERTable.BDMERKDTIDBERRow = t.NewRow()
					result.PKEY = Guid.NewGuid().ToString("N")
					result.REFPKEY = PKEY
					t.AddRow(result)
					Return result
				End If
			End Get
		End Property
		''' <summary>
		''' Same value and description pattern as BDMERK, backed by the BDMERKDTIDBER child row:
		''' writes happen only on a change, and they update VALUEDB and VALUE together.
		''' </summary>
		Public Property BDMERKDT() As String
			Get
				Return BDMERKDTIDBER_Row.VALUEDB
			End Get
			Set(value As String)
				With BDMERKDTIDBER_Row
					If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                        .VALUEDB = value
						.VALUE = value
					End If
				End With
			End Set
		End Property
		''' <summary>
		''' Reads the BDMERKDTIDBER child row's VALUE, which BDMERKDT's setter keeps equal to
		''' VALUEDB.
		''' </summary>
		Public ReadOnly Property BDMERKDT_DESC() As String
			Get
				Return BDMERKDTIDBER_Row.VALUE
			End Get
		End Property

		''' <summary>
		''' Same get-or-create lookup as BDMERKIDBER_Row, run against the BDMERKPERSIDBER child
		''' table. Reading it can add a row there.
		''' </summary>
		Public ReadOnly Property BDMERKPERSIDBER_Row As BDMERKPERSIDBERTable.BDMERKPERSIDBERRow
			Get
				Dim t As BDMERKPERSIDBERTable = GetSafeChildTableProperties("BDMERKPERSIDBER")
				Dim col As ModelColumn = t.REFPKEYColumn
				Dim coll As ModelRowCollection = t.IndexContainer.GetIndex(col).Rows(PKEY)
				If coll.Count() Then
					Return DirectCast(coll(0), BDMERKPERSIDBERTable.BDMERKPERSIDBERRow)
				Else
					Dim result As BDMERKPERSIDBERTable.BDMERKPERSIDBERRow = t.NewRow()
					result.PKEY = Guid.NewGuid().ToString("N")
					result.REFPKEY = PKEY
					t.AddRow(result)
					Return result
				End If
			End Get
		End Property
		''' <summary>
		''' Same value and description pattern as BDMERK, backed by the BDMERKPERSIDBER child row.
		''' </summary>
		Public Property BDMERKPERS() As String
			Get
				Return BDMERKPERSIDBER_Row.VALUEDB
			End Get
			Set(value As String)
				With BDMERKPERSIDBER_Row
					If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                        .VALUEDB = value
						.VALUE = value
					End If
				End With
			End Set
		End Property
		''' <summary>
		''' Reads the BDMERKPERSIDBER child row's VALUE, which BDMERKPERS's setter keeps equal to
		''' VALUEDB.
		''' </summary>
		Public ReadOnly Property BDMERKPERS_DESC() As String
			Get
				Return BDMERKPERSIDBER_Row.VALUE
			End Get
		End Property
			End Class
		End Class

		Partial Public Class BDMERKIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Child table columns: PKEY is the primary key and REFPKEY carries the owning row's
			''' PKEY. After IDX come ten string columns, an ID group and a VALUE group, each with
			''' FIC, QMODE, INFOCONDPARAM and DB variants. The view's CreateColumns reads these
			''' fields by name, so renaming or removing one breaks the view.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {
				.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
		''' <summary>
		''' Parameterless constructor used by Clone. It adds the columns and calls InitClass without
		''' a parent table.
		''' </summary>
		Protected Sub New()
			MyBase.New("BDMERKIDBER")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Constructor called from BV_BDMERKIDBERTable.CreateChildTables. The name given here is
		''' the key the view and the parent's relation calls use to find this table.
		''' </summary>
		Public Sub New(parentTable As BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
			MyBase.New("BDMERKIDBER", parentTable)
			AddColumns()

			InitClass()
		End Sub

		''' <summary>
		''' Returns a parentless table of this type that carries over Expressions and
		''' ExtendedProperties; no rows are copied.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim cln As ObroFen.Data.ModelTable = New BDMERKIDBERTable()
			Expressions.CopyTo(cln.Expressions)
			ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
			Return cln
		End Function

		''' <summary>
		''' Registers the thirteen columns in the order of their field declarations.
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
		''' Seeds PKEY from RowIdentifier. When BV_BDMERKIDBERRow creates a row through its
		''' get-or-create property, it overwrites this key with a GUID straight afterwards.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New BDMERKIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(BDMERKIDBERTable.BDMERKIDBERRow)
			End Get
		End Property

		''' <summary>
		''' Reports INHERIT_VIEW, unlike the parent table's IS_VIEW.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.INHERIT_VIEW
			End Get
		End Property

			''' <summary>
			''' Typed row of the child table. Each property reads or writes one column through the
			''' owning BDMERKIDBERTable's field, casting _container on every access.
			''' </summary>
			Public Class BDMERKIDBERRow
			Inherits ObroFen.Data.ModelRow
				Public Sub New(table As BDMERKIDBERTable)
					MyBase.New(table)
				End Sub

			Public Property PKEY As String
			Get
				Return Me.Get(CType(_container, BDMERKIDBERTable).PKEYColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKIDBERTable).PKEYColumn, value)
			End Set
		End Property
		''' <summary>
		''' REFPKEY is matched against the parent row's PKEY through the REFPKEY index. Changing it
		''' detaches this row from its parent's get-or-create lookup.
		''' </summary>
		Public Property REFPKEY As String
			Get
				Return Me.Get(CType(_container, BDMERKIDBERTable).REFPKEYColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKIDBERTable).REFPKEYColumn, value)
			End Set
		End Property
		Public Property IDX As Integer
			Get
				Return Me.Get(CType(_container, BDMERKIDBERTable).IDXColumn)
			End Get
			Set(value As Integer)
					Me.Set(CType(_container, BDMERKIDBERTable).IDXColumn, value)
			End Set
		End Property
		Public Property ID As String
			Get
				Return Me.Get(CType(_container, BDMERKIDBERTable).IDColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKIDBERTable).IDColumn, value)
			End Set
		End Property
		Public Property IDFIC As String
			Get
				Return Me.Get(CType(_container, BDMERKIDBERTable).IDFICColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKIDBERTable).IDFICColumn, value)
			End Set
		End Property
		Public Property IDQMODE As String
			Get
				Return Me.Get(CType(_container, BDMERKIDBERTable).IDQMODEColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKIDBERTable).IDQMODEColumn, value)
			End Set
		End Property
		Public Property IDINFOCONDPARAM As String
			Get
				Return Me.Get(CType(_container, BDMERKIDBERTable).IDINFOCONDPARAMColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKIDBERTable).IDINFOCONDPARAMColumn, value)
			End Set
		End Property
		Public Property IDDB As String
			Get
				Return Me.Get(CType(_container, BDMERKIDBERTable).IDDBColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKIDBERTable).IDDBColumn, value)
			End Set
		End Property
		''' <summary>
		''' VALUE and VALUEDB are the pair that the parent row's BDMERK setter writes together.
		''' VALUE backs BDMERK_DESC and VALUEDB backs BDMERK.
		''' </summary>
		Public Property VALUE As String
			Get
				Return Me.Get(CType(_container, BDMERKIDBERTable).VALUEColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKIDBERTable).VALUEColumn, value)
			End Set
		End Property
		Public Property VALUEFIC As String
			Get
				Return Me.Get(CType(_container, BDMERKIDBERTable).VALUEFICColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKIDBERTable).VALUEFICColumn, value)
			End Set
		End Property
		Public Property VALUEQMODE As String
			Get
				Return Me.Get(CType(_container, BDMERKIDBERTable).VALUEQMODEColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKIDBERTable).VALUEQMODEColumn, value)
			End Set
		End Property
		Public Property VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(CType(_container, BDMERKIDBERTable).VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
		Public Property VALUEDB As String
			Get
				Return Me.Get(CType(_container, BDMERKIDBERTable).VALUEDBColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKIDBERTable).VALUEDBColumn, value)
			End Set
		End Property
			End Class
		End Class

		Partial Public Class BDMERKDTIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Same thirteen columns as the BDMERKIDBER table. The view's second group of columns
			''' points at these objects.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {
				.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
		''' <summary>
		''' Parameterless constructor used by Clone. It adds the columns and calls InitClass without
		''' a parent table.
		''' </summary>
		Protected Sub New()
			MyBase.New("BDMERKDTIDBER")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Constructor called from the parent's CreateChildTables. Its name is the key the view and
		''' the parent's relation calls use for this table.
		''' </summary>
		Public Sub New(parentTable As BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
			MyBase.New("BDMERKDTIDBER", parentTable)
			AddColumns()

			InitClass()
		End Sub

		''' <summary>
		''' Returns a parentless table of this type that carries over Expressions and
		''' ExtendedProperties only.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim cln As ObroFen.Data.ModelTable = New BDMERKDTIDBERTable()
			Expressions.CopyTo(cln.Expressions)
			ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
			Return cln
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
		''' Seeds PKEY from RowIdentifier. The parent row's BDMERKDTIDBER_Row replaces it with a
		''' GUID when it creates the row.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New BDMERKDTIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(BDMERKDTIDBERTable.BDMERKDTIDBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.INHERIT_VIEW
			End Get
		End Property

			''' <summary>
			''' Typed row of the BDMERKDTIDBER table, with one property per column that casts
			''' _container on every access.
			''' </summary>
			Public Class BDMERKDTIDBERRow
			Inherits ObroFen.Data.ModelRow
				Public Sub New(table As BDMERKDTIDBERTable)
					MyBase.New(table)
				End Sub

			Public Property PKEY As String
			Get
				Return Me.Get(CType(_container, BDMERKDTIDBERTable).PKEYColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKDTIDBERTable).PKEYColumn, value)
			End Set
		End Property
		Public Property REFPKEY As String
			Get
				Return Me.Get(CType(_container, BDMERKDTIDBERTable).REFPKEYColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKDTIDBERTable).REFPKEYColumn, value)
			End Set
		End Property
		Public Property IDX As Integer
			Get
				Return Me.Get(CType(_container, BDMERKDTIDBERTable).IDXColumn)
			End Get
			Set(value As Integer)
					Me.Set(CType(_container, BDMERKDTIDBERTable).IDXColumn, value)
			End Set
		End Property
		Public Property ID As String
			Get
				Return Me.Get(CType(_container, BDMERKDTIDBERTable).IDColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKDTIDBERTable).IDColumn, value)
			End Set
		End Property
		Public Property IDFIC As String
			Get
				Return Me.Get(CType(_container, BDMERKDTIDBERTable).IDFICColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKDTIDBERTable).IDFICColumn, value)
			End Set
		End Property
		Public Property IDQMODE As String
			Get
				Return Me.Get(CType(_container, BDMERKDTIDBERTable).IDQMODEColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKDTIDBERTable).IDQMODEColumn, value)
			End Set
		End Property
		Public Property IDINFOCONDPARAM As String
			Get
				Return Me.Get(CType(_container, BDMERKDTIDBERTable).IDINFOCONDPARAMColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKDTIDBERTable).IDINFOCONDPARAMColumn, value)
			End Set
		End Property
		Public Property IDDB As String
			Get
				Return Me.Get(CType(_container, BDMERKDTIDBERTable).IDDBColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKDTIDBERTable).IDDBColumn, value)
			End Set
		End Property
		''' <summary>
		''' VALUE and VALUEDB are the pair the parent row's BDMERKDT setter writes together.
		''' </summary>
		Public Property VALUE As String
			Get
				Return Me.Get(CType(_container, BDMERKDTIDBERTable).VALUEColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKDTIDBERTable).VALUEColumn, value)
			End Set
		End Property
		Public Property VALUEFIC As String
			Get
				Return Me.Get(CType(_container, BDMERKDTIDBERTable).VALUEFICColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKDTIDBERTable).VALUEFICColumn, value)
			End Set
		End Property
		Public Property VALUEQMODE As String
			Get
				Return Me.Get(CType(_container, BDMERKDTIDBERTable).VALUEQMODEColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKDTIDBERTable).VALUEQMODEColumn, value)
			End Set
		End Property
		Public Property VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(CType(_container, BDMERKDTIDBERTable).VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
		Public Property VALUEDB As String
			Get
				Return Me.Get(CType(_container, BDMERKDTIDBERTable).VALUEDBColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKDTIDBERTable).VALUEDBColumn, value)
			End Set
		End Property
			End Class
		End Class

		Partial Public Class BDMERKPERSIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Same thirteen columns again. The view's third group of columns points at these
			''' objects.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {
				.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
		''' <summary>
		''' Parameterless constructor used by Clone. It adds the columns and calls InitClass without
		''' a parent table.
		''' </summary>
		Protected Sub New()
			MyBase.New("BDMERKPERSIDBER")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Constructor called from the parent's CreateChildTables. Its name is the key the view and
		''' the parent's relation calls use for this table.
		''' </summary>
		Public Sub New(parentTable As BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
			MyBase.New("BDMERKPERSIDBER", parentTable)
			AddColumns()

			InitClass()
		End Sub

		''' <summary>
		''' Returns a parentless table of this type that carries over Expressions and
		''' ExtendedProperties only.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim cln As ObroFen.Data.ModelTable = New BDMERKPERSIDBERTable()
			Expressions.CopyTo(cln.Expressions)
			ExtendedProperties.CopyTo(DirectCast(cln, ModelRowContainer).ExtendedProperties)
			Return cln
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
		''' Seeds PKEY from RowIdentifier. The parent row's BDMERKPERSIDBER_Row replaces it with a
		''' GUID when it creates the row.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New BDMERKPERSIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(BDMERKPERSIDBERTable.BDMERKPERSIDBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.INHERIT_VIEW
			End Get
		End Property

			''' <summary>
			''' Typed row of the BDMERKPERSIDBER table, with one property per column that casts
			''' _container on every access.
			''' </summary>
			Public Class BDMERKPERSIDBERRow
			Inherits ObroFen.Data.ModelRow
				Public Sub New(table As BDMERKPERSIDBERTable)
					MyBase.New(table)
				End Sub

			Public Property PKEY As String
			Get
				Return Me.Get(CType(_container, BDMERKPERSIDBERTable).PKEYColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKPERSIDBERTable).PKEYColumn, value)
			End Set
		End Property
		Public Property REFPKEY As String
			Get
				Return Me.Get(CType(_container, BDMERKPERSIDBERTable).REFPKEYColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKPERSIDBERTable).REFPKEYColumn, value)
			End Set
		End Property
		Public Property IDX As Integer
			Get
				Return Me.Get(CType(_container, BDMERKPERSIDBERTable).IDXColumn)
			End Get
			Set(value As Integer)
					Me.Set(CType(_container, BDMERKPERSIDBERTable).IDXColumn, value)
			End Set
		End Property
		Public Property ID As String
			Get
				Return Me.Get(CType(_container, BDMERKPERSIDBERTable).IDColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKPERSIDBERTable).IDColumn, value)
			End Set
		End Property
		Public Property IDFIC As String
			Get
				Return Me.Get(CType(_container, BDMERKPERSIDBERTable).IDFICColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKPERSIDBERTable).IDFICColumn, value)
			End Set
		End Property
		Public Property IDQMODE As String
			Get
				Return Me.Get(CType(_container, BDMERKPERSIDBERTable).IDQMODEColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKPERSIDBERTable).IDQMODEColumn, value)
			End Set
		End Property
		Public Property IDINFOCONDPARAM As String
			Get
				Return Me.Get(CType(_container, BDMERKPERSIDBERTable).IDINFOCONDPARAMColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKPERSIDBERTable).IDINFOCONDPARAMColumn, value)
			End Set
		End Property
		Public Property IDDB As String
			Get
				Return Me.Get(CType(_container, BDMERKPERSIDBERTable).IDDBColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKPERSIDBERTable).IDDBColumn, value)
			End Set
		End Property
		''' <summary>
		''' VALUE and VALUEDB are the pair the parent row's BDMERKPERS setter writes together.
		''' </summary>
		Public Property VALUE As String
			Get
				Return Me.Get(CType(_container, BDMERKPERSIDBERTable).VALUEColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKPERSIDBERTable).VALUEColumn, value)
			End Set
		End Property
		Public Property VALUEFIC As String
			Get
				Return Me.Get(CType(_container, BDMERKPERSIDBERTable).VALUEFICColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKPERSIDBERTable).VALUEFICColumn, value)
			End Set
		End Property
		Public Property VALUEQMODE As String
			Get
				Return Me.Get(CType(_container, BDMERKPERSIDBERTable).VALUEQMODEColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKPERSIDBERTable).VALUEQMODEColumn, value)
			End Set
		End Property
		Public Property VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(CType(_container, BDMERKPERSIDBERTable).VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKPERSIDBERTable).VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
		Public Property VALUEDB As String
			Get
				Return Me.Get(CType(_container, BDMERKPERSIDBERTable).VALUEDBColumn)
			End Get
			Set(value As String)
					Me.Set(CType(_container, BDMERKPERSIDBERTable).VALUEDBColumn, value)
			End Set
		End Property
			End Class
		End Class

		Partial Public Class BV_BDMERKIDBERRowView
			Inherits ObroFen.Data.ModelRowView

		''' <summary>
		''' Typed properties over the view's thirty columns. Each one casts _container to
		''' BV_BDMERKIDBERView, fetches the column object through its accessor and calls the generic
		''' Get or Set with it. If CreateColumns has not yet run, that accessor yields Nothing.
		''' DisplayName repeats the property name in every case except the VALUE and VALUEDB
		''' columns.
		''' </summary>
		<DisplayName("BDMERKIDBER_ID")>
		Public Property BDMERKIDBER_ID As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKIDBER_IDFIC")>
		Public Property BDMERKIDBER_IDFIC As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDFICColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDFICColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKIDBER_IDQMODE")>
		Public Property BDMERKIDBER_IDQMODE As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDQMODEColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDQMODEColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKIDBER_IDINFOCONDPARAM")>
		Public Property BDMERKIDBER_IDINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDINFOCONDPARAMColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDINFOCONDPARAMColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKIDBER_IDDB")>
		Public Property BDMERKIDBER_IDDB As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDDBColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_IDDBColumn, value)
			End Set
		End Property
		''' <summary>
		''' The VALUE column is labelled BDMERKIDBER_DESC. It is the same child column the table row
		''' reads for BDMERK_DESC.
		''' </summary>
		<DisplayName("BDMERKIDBER_DESC")>
		Public Property BDMERKIDBER_VALUE As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKIDBER_VALUEFIC")>
		Public Property BDMERKIDBER_VALUEFIC As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEFICColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEFICColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKIDBER_VALUEQMODE")>
		Public Property BDMERKIDBER_VALUEQMODE As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEQMODEColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEQMODEColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKIDBER_VALUEINFOCONDPARAM")>
		Public Property BDMERKIDBER_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
		''' <summary>
		''' The VALUEDB column is labelled with the bare name BDMERKIDBER, matching BDMERK on the
		''' table row. This setter passes only this one column to Set, whereas BDMERK on the table
		''' row also copies the value into VALUE.
		''' </summary>
		<DisplayName("BDMERKIDBER")>
		Public Property BDMERKIDBER_VALUEDB As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEDBColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEDBColumn, value)
			End Set
		End Property
		''' <summary>
		''' The BDMERKDTIDBER group follows the same pattern, with its own ten view columns.
		''' </summary>
		<DisplayName("BDMERKDTIDBER_ID")>
		Public Property BDMERKDTIDBER_ID As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKDTIDBER_IDFIC")>
		Public Property BDMERKDTIDBER_IDFIC As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDFICColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDFICColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKDTIDBER_IDQMODE")>
		Public Property BDMERKDTIDBER_IDQMODE As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDQMODEColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDQMODEColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKDTIDBER_IDINFOCONDPARAM")>
		Public Property BDMERKDTIDBER_IDINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDINFOCONDPARAMColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDINFOCONDPARAMColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKDTIDBER_IDDB")>
		Public Property BDMERKDTIDBER_IDDB As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDDBColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDDBColumn, value)
			End Set
		End Property
		''' <summary>
		''' Labelled BDMERKDTIDBER_DESC. It is the child column behind BDMERKDT_DESC on the table
		''' row.
		''' </summary>
		<DisplayName("BDMERKDTIDBER_DESC")>
		Public Property BDMERKDTIDBER_VALUE As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKDTIDBER_VALUEFIC")>
		Public Property BDMERKDTIDBER_VALUEFIC As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEFICColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEFICColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKDTIDBER_VALUEQMODE")>
		Public Property BDMERKDTIDBER_VALUEQMODE As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEQMODEColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEQMODEColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKDTIDBER_VALUEINFOCONDPARAM")>
		Public Property BDMERKDTIDBER_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
		''' <summary>
		''' Labelled BDMERKDTIDBER. This setter writes only VALUEDB, while BDMERKDT on the table row
		''' writes VALUEDB and VALUE together.
		''' </summary>
		<DisplayName("BDMERKDTIDBER")>
		Public Property BDMERKDTIDBER_VALUEDB As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEDBColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEDBColumn, value)
			End Set
		End Property
		''' <summary>
		''' The BDMERKPERSIDBER group follows the same pattern, with its own ten view columns.
		''' </summary>
		<DisplayName("BDMERKPERSIDBER_ID")>
		Public Property BDMERKPERSIDBER_ID As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKPERSIDBER_IDFIC")>
		Public Property BDMERKPERSIDBER_IDFIC As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDFICColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDFICColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKPERSIDBER_IDQMODE")>
		Public Property BDMERKPERSIDBER_IDQMODE As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDQMODEColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDQMODEColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKPERSIDBER_IDINFOCONDPARAM")>
		Public Property BDMERKPERSIDBER_IDINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDINFOCONDPARAMColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDINFOCONDPARAMColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKPERSIDBER_IDDB")>
		Public Property BDMERKPERSIDBER_IDDB As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDDBColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDDBColumn, value)
			End Set
		End Property
		''' <summary>
		''' Labelled BDMERKPERSIDBER_DESC. It is the child column behind BDMERKPERS_DESC on the
		''' table row.
		''' </summary>
		<DisplayName("BDMERKPERSIDBER_DESC")>
		Public Property BDMERKPERSIDBER_VALUE As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKPERSIDBER_VALUEFIC")>
		Public Property BDMERKPERSIDBER_VALUEFIC As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEFICColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEFICColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKPERSIDBER_VALUEQMODE")>
		Public Property BDMERKPERSIDBER_VALUEQMODE As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEQMODEColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEQMODEColumn, value)
			End Set
		End Property
		<DisplayName("BDMERKPERSIDBER_VALUEINFOCONDPARAM")>
		Public Property BDMERKPERSIDBER_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
		''' <summary>
		''' Labelled BDMERKPERSIDBER. This setter writes only VALUEDB, while BDMERKPERS on the table
		''' row writes VALUEDB and VALUE together.
		''' </summary>
		<DisplayName("BDMERKPERSIDBER")>
		Public Property BDMERKPERSIDBER_VALUEDB As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEDBColumn)
			End Get
			Set(value As String)
					Me.Set(Of String)(CType(_container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEDBColumn, value)
			End Set
		End Property
	End Class

    End Class

End Namespace
