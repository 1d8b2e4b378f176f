' Models a BV_KLASSMRBER record whose values live in four single-row child tables (KLASSMRANZBER,
' KLASSMRBER, KLASSMRANZMANBER, KLASSMRNATBER), and offers a flattened view that shows all of
' their columns as one row. BV_KLASSMRBERTable builds the four child tables in its parent-aware
' constructor and links its PKEY to each child's REFPKEY. Each row's *_Row accessor finds the
' child row with that key, or creates and adds one on first access. The typed setters write one
' string to both VALUEDB and VALUE of a child, and the getters and *_DESC properties read those
' two columns back. BV_KLASSMRBERView looks up the child tables by name in CreateColumns and wraps
' each child column in a prefixed view column, which BV_KLASSMRBERRowView reads and writes through
' its display-named properties.
Imports System.ComponentModel
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PW.AKTEFHGIIS

	''' <summary>
	''' Flattened view: each column of the four child tables appears here once, under the child
	''' table name, an underscore and the child column name; for example, KLASSMRBER plus IDDB gives
	''' KLASSMRBER_IDDB.
	''' </summary>
	Public Class BV_KLASSMRBERView
		Inherits ObroFen.Data.Specialized.ModelView

		'Variablen erster Ordnung (es müssen keine Verweise gefolgt werden um ein Element abzurufen)
		'wobei bei hierarchischen Objekten für jeden zu durchlaufenden Table immer der direkte Vater gemeint ist.
		Protected _KLASSMRANZBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' Only CreateColumns assigns these backing fields, and the getters create nothing on
		''' demand, so each property returns Nothing until CreateColumns has run.
		''' </summary>
		Public ReadOnly Property KLASSMRANZBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRANZBER_VALUEColumn
			End Get
		End Property

		''' <summary>
		''' KLASSMRANZBER supplies the same VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
		''' VALUEDB group as the other children, so this block repeats once per child table with
		''' only the prefix changed.
		''' </summary>
		Protected _KLASSMRANZBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRANZBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRANZBER_VALUEFICColumn
			End Get
		End Property
		''' <summary>
		''' Wraps KLASSMRANZBERTable.VALUEQMODEColumn; the view adds no logic of its own, so its
		''' value is whatever the child row holds.
		''' </summary>
		Protected _KLASSMRANZBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRANZBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRANZBER_VALUEQMODEColumn
			End Get
		End Property
		Protected _KLASSMRANZBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRANZBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRANZBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		''' <summary>
		''' This column carries the value that BV_KLASSMRBERRow.KLASSMRANZ reads and writes; its
		''' partner VALUE column above is the one reported as KLASSMRANZ_DESC.
		''' </summary>
		Protected _KLASSMRANZBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRANZBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRANZBER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' KLASSMRBER is the only child table with an ID group, so these five view columns, ID
		''' through IDDB, have no counterpart for the other three children.
		''' </summary>
		Protected _KLASSMRBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRBER_IDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRBER_IDColumn
			End Get
		End Property
		Protected _KLASSMRBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRBER_IDFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRBER_IDFICColumn
			End Get
		End Property
		Protected _KLASSMRBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRBER_IDQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRBER_IDQMODEColumn
			End Get
		End Property
		Protected _KLASSMRBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRBER_IDINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRBER_IDINFOCONDPARAMColumn
			End Get
		End Property
		''' <summary>
		''' Wraps KLASSMRBERTable.IDDBColumn; no accessor on BV_KLASSMRBERRow touches the ID group,
		''' so this view column and the child row class are the ways to reach it.
		''' </summary>
		Protected _KLASSMRBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRBER_IDDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRBER_IDDBColumn
			End Get
		End Property
		''' <summary>
		''' The VALUE group of KLASSMRBER follows its ID group here, in the same order that
		''' KLASSMRBERTable.AddColumns registers the child columns.
		''' </summary>
		Protected _KLASSMRBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRBER_VALUEColumn
			End Get
		End Property
		Protected _KLASSMRBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRBER_VALUEFICColumn
			End Get
		End Property
		Protected _KLASSMRBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRBER_VALUEQMODEColumn
			End Get
		End Property
		Protected _KLASSMRBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		''' <summary>
		''' Backs the value of BV_KLASSMRBERRow.KLASSMR; changing it through the view does not touch
		''' the partner VALUE column.
		''' </summary>
		Protected _KLASSMRBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRBER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' KLASSMRANZMANBER block: it has the same five VALUE columns as KLASSMRANZBER, wrapped
		''' from KLASSMRANZMANBERTable.
		''' </summary>
		Protected _KLASSMRANZMANBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRANZMANBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRANZMANBER_VALUEColumn
			End Get
		End Property
		Protected _KLASSMRANZMANBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRANZMANBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRANZMANBER_VALUEFICColumn
			End Get
		End Property
		Protected _KLASSMRANZMANBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRANZMANBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRANZMANBER_VALUEQMODEColumn
			End Get
		End Property
		Protected _KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		''' <summary>
		''' Backs the value of BV_KLASSMRBERRow.KLASSMRANZMAN.
		''' </summary>
		Protected _KLASSMRANZMANBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRANZMANBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRANZMANBER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' KLASSMRNATBER block: it has the same five VALUE columns, wrapped from
		''' KLASSMRNATBERTable.
		''' </summary>
		Protected _KLASSMRNATBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRNATBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRNATBER_VALUEColumn
			End Get
		End Property
		Protected _KLASSMRNATBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRNATBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRNATBER_VALUEFICColumn
			End Get
		End Property
		Protected _KLASSMRNATBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRNATBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRNATBER_VALUEQMODEColumn
			End Get
		End Property
		Protected _KLASSMRNATBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRNATBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRNATBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		''' <summary>
		''' Backs the value of BV_KLASSMRBERRow.KLASSMRNAT.
		''' </summary>
		Protected _KLASSMRNATBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property KLASSMRNATBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KLASSMRNATBER_VALUEDBColumn
			End Get
		End Property

#Region "Konstruktoren"
		''' <summary>
		''' View over a whole BV_KLASSMRBERTable with no parent filter, built by CreateView when no
		''' parent row is given; every constructor passes the same view name to the base class.
		''' </summary>
		Public Sub New(ByVal mt As BV_KLASSMRBERTable)
			MyBase.New("P5AKTE_BV_KLASSMRBER", mt)
		End Sub

		''' <summary>
		''' Parent-filtered views: the four overloads differ only in the static type of the parent,
		''' a row view or a raw row of a P5AKTE or BV_KLASSMRBER record, and they all forward the
		''' relation unchanged to the base constructor.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("P5AKTE_BV_KLASSMRBER", parentRow, relation)
		End Sub


		''' <summary>
		''' Picked by CreateView when the parent is a raw P5AKTERow rather than its row view.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("P5AKTE_BV_KLASSMRBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Nests the view under another BV_KLASSMRBER record; CreateView picks this overload when
		''' the parent row is itself a BV_KLASSMRBERRowView.
		''' </summary>
		Public Sub New(ByVal parentRow As BV_KLASSMRBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("P5AKTE_BV_KLASSMRBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Raw-row counterpart of the previous overload, for a parent that is a BV_KLASSMRBERRow.
		''' </summary>
		Public Sub New(ByVal parentRow As BV_KLASSMRBERTable.BV_KLASSMRBERRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("P5AKTE_BV_KLASSMRBER", parentRow, relation)
		End Sub
#End Region

		''' <summary>
		''' Builds one view column per child column; all four child tables must already be present
		''' in _tables under their names, because each is read and cast without a check.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' The lookup keys equal the names that each child table passes to MyBase.New, and
			' CType also needs the stored entry to be of the nested child table type, so renaming
			' a child table means changing both places.
			Dim KLASSMRANZBERT As KLASSMRANZBERTable = CType(_tables.Value("KLASSMRANZBER"), BV_KLASSMRBERView.KLASSMRANZBERTable)
			Dim KLASSMRBERT As KLASSMRBERTable = CType(_tables.Value("KLASSMRBER"), BV_KLASSMRBERView.KLASSMRBERTable)
			Dim KLASSMRANZMANBERT As KLASSMRANZMANBERTable = CType(_tables.Value("KLASSMRANZMANBER"), BV_KLASSMRBERView.KLASSMRANZMANBERTable)
			Dim KLASSMRNATBERT As KLASSMRNATBERTable = CType(_tables.Value("KLASSMRNATBER"), BV_KLASSMRBERView.KLASSMRNATBERTable)

			' The arguments are the view column name, the child column it reads through, and two
			' Nothing values; the RowView properties go through the field, not through this name
			' string.
			_KLASSMRANZBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRANZBER_VALUE", KLASSMRANZBERT.VALUEColumn, Nothing, Nothing)
			' Each field assignment is paired with a Columns.Add; a column that is created but not
			' added would still be reachable through its property but would be missing from
			' Columns.
			Columns.Add(_KLASSMRANZBER_VALUEColumn)
			_KLASSMRANZBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRANZBER_VALUEFIC", KLASSMRANZBERT.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRANZBER_VALUEFICColumn)
			_KLASSMRANZBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRANZBER_VALUEQMODE", KLASSMRANZBERT.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRANZBER_VALUEQMODEColumn)
			_KLASSMRANZBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRANZBER_VALUEINFOCONDPARAM", KLASSMRANZBERT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRANZBER_VALUEINFOCONDPARAMColumn)
			_KLASSMRANZBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRANZBER_VALUEDB", KLASSMRANZBERT.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRANZBER_VALUEDBColumn)
			' Only KLASSMRBERT exposes ID columns; the other three child tables declare no
			' IDColumn, so this group cannot be copied to them.
			_KLASSMRBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_ID", KLASSMRBERT.IDColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRBER_IDColumn)
			_KLASSMRBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_IDFIC", KLASSMRBERT.IDFICColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRBER_IDFICColumn)
			_KLASSMRBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_IDQMODE", KLASSMRBERT.IDQMODEColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRBER_IDQMODEColumn)
			_KLASSMRBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_IDINFOCONDPARAM", KLASSMRBERT.IDINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRBER_IDINFOCONDPARAMColumn)
			_KLASSMRBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_IDDB", KLASSMRBERT.IDDBColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRBER_IDDBColumn)
			' From here the KLASSMRBER VALUE group is wrapped the same way as the KLASSMRANZBER
			' group above.
			_KLASSMRBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_VALUE", KLASSMRBERT.VALUEColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRBER_VALUEColumn)
			_KLASSMRBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_VALUEFIC", KLASSMRBERT.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRBER_VALUEFICColumn)
			_KLASSMRBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_VALUEQMODE", KLASSMRBERT.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRBER_VALUEQMODEColumn)
			_KLASSMRBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_VALUEINFOCONDPARAM", KLASSMRBERT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRBER_VALUEINFOCONDPARAMColumn)
			_KLASSMRBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRBER_VALUEDB", KLASSMRBERT.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRBER_VALUEDBColumn)
			' KLASSMRANZMANBER columns, wrapped from the table fetched as KLASSMRANZMANBERT.
			_KLASSMRANZMANBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUE", KLASSMRANZMANBERT.VALUEColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRANZMANBER_VALUEColumn)
			_KLASSMRANZMANBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUEFIC", KLASSMRANZMANBERT.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRANZMANBER_VALUEFICColumn)
			_KLASSMRANZMANBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUEQMODE", KLASSMRANZMANBERT.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRANZMANBER_VALUEQMODEColumn)
			_KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUEINFOCONDPARAM", KLASSMRANZMANBERT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn)
			_KLASSMRANZMANBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRANZMANBER_VALUEDB", KLASSMRANZMANBERT.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRANZMANBER_VALUEDBColumn)
			' KLASSMRNATBER columns, which are the last group added to the view.
			_KLASSMRNATBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRNATBER_VALUE", KLASSMRNATBERT.VALUEColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRNATBER_VALUEColumn)
			_KLASSMRNATBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRNATBER_VALUEFIC", KLASSMRNATBERT.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRNATBER_VALUEFICColumn)
			_KLASSMRNATBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRNATBER_VALUEQMODE", KLASSMRNATBERT.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRNATBER_VALUEQMODEColumn)
			_KLASSMRNATBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRNATBER_VALUEINFOCONDPARAM", KLASSMRNATBERT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRNATBER_VALUEINFOCONDPARAMColumn)
			_KLASSMRNATBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KLASSMRNATBER_VALUEDB", KLASSMRNATBERT.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_KLASSMRNATBER_VALUEDBColumn)

		End Sub

		''' <summary>
		''' Wraps an inner row in a BV_KLASSMRBERRowView; the CType throws InvalidCastException for
		''' any inner row that is not a BV_KLASSMRBERRow, so this view belongs over
		''' BV_KLASSMRBERTable only.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New BV_KLASSMRBERRowView(Me, CType(innerRow, BV_KLASSMRBERTable.BV_KLASSMRBERRow))
		End Function

		''' <summary>
		''' Must stay in step with NewRow, which always creates a BV_KLASSMRBERRowView.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(BV_KLASSMRBERRowView)
			End Get
		End Property


		''' <summary>
		''' Parent record table: it holds only IDX, PKEY and REFPKEY, while the values themselves
		''' sit in the four child tables, each read through a *_Row accessor on the row class.
		''' </summary>
		Public Class BV_KLASSMRBERTable
			Inherits ObroFen.Data.Specialized.ModelTable


			''' <summary>
			''' ReadOnly fields can only be assigned inside a constructor, which is why both
			''' constructors repeat the column creation instead of sharing a helper.
			''' </summary>
			Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
			''' <summary>
			''' PKEY is the primary key and the parent side of every relation created in the
			''' parent-aware constructor.
			''' </summary>
			Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			''' <summary>
			''' Code here writes REFPKEY only on child rows, in the *_Row accessors, and never on
			''' BV_KLASSMRBER rows.
			''' </summary>
			Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#Region "Konstruktoren"

			''' <summary>
			''' Standalone table with no parent: it adds its own columns but creates no child tables
			''' and no relations; Clone builds its copy through this constructor.
			''' </summary>
			Protected Sub New()
				MyBase.New("BV_KLASSMRBER")

				' IDX defaults to 0; PKEY and REFPKEY default to Nothing until InitRow or a caller
				' fills them.
				Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

				Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
				Me.PKEYColumn.IsPKey = True
				Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				' AddColumns must come after the field assignments, because it adds the fields
				' themselves and would otherwise add Nothing.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Full table under a P5AKTE parent: its own columns, then the four child tables, then
			''' one relation to each child, then InitClass.
			''' </summary>
			Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
				MyBase.New("BV_KLASSMRBER", parentTable)
				Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

				Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
				Me.PKEYColumn.IsPKey = True
				Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				AddColumns()
				' CreateChildTables has to run before the CreateRelation calls, because each
				' relation finds the child's REFPKEY column by table name through Me.Column.
				CreateChildTables()
				' Links PKEY to the child's REFPKEY: for a parent whose PKEY is p1, the children
				' are the KLASSMRANZBER rows with REFPKEY p1, which is the same key that
				' KLASSMRANZBER_Row searches with.
				CreateRelation("BV_KLASSMRBER_KLASSMRANZBER", Me.Columns.Column("PKEY"), Me.Column("KLASSMRANZBER", "REFPKEY"), True)
				' Same pattern for KLASSMRBER; the four relation names are the parent name joined
				' to the child name.
				CreateRelation("BV_KLASSMRBER_KLASSMRBER", Me.Columns.Column("PKEY"), Me.Column("KLASSMRBER", "REFPKEY"), True)
				CreateRelation("BV_KLASSMRBER_KLASSMRANZMANBER", Me.Columns.Column("PKEY"), Me.Column("KLASSMRANZMANBER", "REFPKEY"), True)
				CreateRelation("BV_KLASSMRBER_KLASSMRNATBER", Me.Columns.Column("PKEY"), Me.Column("KLASSMRNATBER", "REFPKEY"), True)

				' InitClass runs last, once columns, child tables and relations are all in place.
				InitClass()
			End Sub
#End Region

			''' <summary>
			''' The copy is made through the parameterless constructor and receives only Expressions
			''' and ExtendedProperties; it has no parent table and, since that constructor skips
			''' CreateChildTables, no child tables or relations.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim result As ObroFen.Data.ModelTable = New BV_KLASSMRBERView.BV_KLASSMRBERTable()

				Me.Expressions.CopyTo(result.Expressions)
				Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function

			''' <summary>
			''' Adds the three fields created in the constructor; both constructors call it after
			''' assigning them.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.IDXColumn)

				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
			End Sub

			''' <summary>
			''' The locals are never read again; each child is built with Me as parent and is later
			''' found by name, through Me.Column in the constructor and GetSafeChildTableProperties
			''' in the row. An override must keep these four names, because the relations and row
			''' accessors ask for them.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim KLASSMRANZBERT As New KLASSMRANZBERTable(Me)
				Dim KLASSMRBERT As New KLASSMRBERTable(Me)
				Dim KLASSMRANZMANBERT As New KLASSMRANZMANBERTable(Me)
				Dim KLASSMRNATBERT As New KLASSMRNATBERTable(Me)
			End Sub

			''' <summary>
			''' Chooses the constructor that matches the parent row's runtime type and falls back to
			''' the base implementation for any other parent type.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

				' No parent row means a view over the whole table.
				If parentRow Is Nothing Then
					Return New BV_KLASSMRBERView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					Return New BV_KLASSMRBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New BV_KLASSMRBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is BV_KLASSMRBERRowView Then
					Return New BV_KLASSMRBERView(CType(parentRow, BV_KLASSMRBERView.BV_KLASSMRBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is BV_KLASSMRBERTable.BV_KLASSMRBERRow Then
					Return New BV_KLASSMRBERView(CType(parentRow, BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow), parentRelation)
				Else
					' Parent types not listed above are left to ModelTable.CreateView.
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			''' <summary>
			''' NewRow calls this before returning the row; it writes RowIdentifier into the
			''' primary-key column, and PKEY is the only column here flagged IsPKey.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' New rows are built with Me as their container, which the typed properties later cast
			''' back to BV_KLASSMRBERTable.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(CType(New BV_KLASSMRBERRow(Me), ObroFen.Data.ModelRow))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(BV_KLASSMRBERRow)
				End Get
			End Property

			''' <summary>
			''' Dependent here, while each of the four child tables reports Detail.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Dependent
				End Get
			End Property

			''' <summary>
			''' Typed parent row: plain accessors for its own three columns, plus for each child
			''' table a *_Row accessor, a value property and a _DESC property.
			''' </summary>
			Public Class BV_KLASSMRBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As BV_KLASSMRBERTable)
					MyBase.New(table)
				End Sub


				''' <summary>
				''' The CType on _container needs the row to belong to a BV_KLASSMRBERTable, which
				''' NewRow ensures.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.Get(Of Integer)(CType(_container, BV_KLASSMRBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(Of Integer)(CType(_container, BV_KLASSMRBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' The *_Row accessors search children by the current PKEY, so changing it after
				''' children exist leaves them behind, and the next accessor call creates a fresh
				''' child under the new key.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, BV_KLASSMRBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(CType(_container, BV_KLASSMRBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, BV_KLASSMRBERTable).REFPKEYColumn, value)
					End Set
				End Property


				''' <summary>
				''' Find-or-create: returns the first KLASSMRANZBER row whose REFPKEY equals this
				''' row's PKEY and adds a new one if there is none, so every call yields a row.
				''' </summary>
				Public ReadOnly Property KLASSMRANZBER_Row() As KLASSMRANZBERTable.KLASSMRANZBERRow
					Get
						Dim ct As KLASSMRANZBERTable = CType(GetSafeChildTableProperties("KLASSMRANZBER"), KLASSMRANZBERTable)

						' Index lookup on REFPKEY; with PKEY p1 it returns every KLASSMRANZBER row
						' whose REFPKEY is p1.
						Dim childRows As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)
						' Count is used as a Boolean, so any nonzero count takes Item(0); if
						' several children share the key, only the first is ever read or written
						' through this row.
						If childRows.Count Then
							Return CType(childRows.Item(0), KLASSMRANZBERTable.KLASSMRANZBERRow)
						End If
						' There is no child yet, so a new one is created and added; even a read
						' such as KLASSMRANZ or KLASSMRANZ_DESC therefore adds a row to the child
						' table.
						Dim newRow As KLASSMRANZBERTable.KLASSMRANZBERRow = CType(ct.NewRow(), KLASSMRANZBERTable.KLASSMRANZBERRow)
						' Guid.NewGuid.ToString("N") gives 32 hex digits without hyphens, and it
						' replaces the PKEY that InitRow had set from RowIdentifier.
						newRow.PKEY = Guid.NewGuid.ToString("N")
						' The new row takes this parent's key before AddRow, so that the next
						' lookup under the same PKEY can find it instead of creating another
						' child.
						newRow.REFPKEY = PKEY
						ct.AddRow(newRow)
						Return newRow
					End Get
				End Property

				''' <summary>
				''' The stored value is the child's VALUEDB; reading it goes through
				''' KLASSMRANZBER_Row and so creates the child row when it is missing.
				''' </summary>
				Public Property KLASSMRANZ() As String
					Get
						Return KLASSMRANZBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)

						' With evaluates KLASSMRANZBER_Row once, so the comparison and both writes
						' reach the same child row and the lookup runs only one time.
						With KLASSMRANZBER_Row
							' The writes happen only when Compare.String reports a difference, so
							' assigning the current value leaves both columns untouched.
							If Not Compare.String(.VALUEDB, value) Then
								' VALUE receives the same string right after VALUEDB; for example,
								' setting X makes both columns X, so KLASSMRANZ_DESC then returns
								' X as well.
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Returns VALUE, which the KLASSMRANZ setter keeps equal to VALUEDB; it can differ
				''' only if VALUE is written another way, for example through the view.
				''' </summary>
				Public ReadOnly Property KLASSMRANZ_DESC() As String
					Get
						Return KLASSMRANZBER_Row.VALUE
					End Get
				End Property



				''' <summary>
				''' Same find-or-create logic as KLASSMRANZBER_Row, applied to the KLASSMRBER child
				''' table and its REFPKEY index.
				''' </summary>
				Public ReadOnly Property KLASSMRBER_Row() As KLASSMRBERTable.KLASSMRBERRow
					Get
						Dim ct As KLASSMRBERTable = CType(GetSafeChildTableProperties("KLASSMRBER"), KLASSMRBERTable)

						Dim childRows As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)
						' When more than one KLASSMRBER row carries this PKEY, only the first one
						' is used.
						If childRows.Count Then
							Return CType(childRows.Item(0), KLASSMRBERTable.KLASSMRBERRow)
						End If
						Dim newRow As KLASSMRBERTable.KLASSMRBERRow = CType(ct.NewRow(), KLASSMRBERTable.KLASSMRBERRow)
						' A fresh GUID key, so the parent PKEY is never reused as a child key.
						newRow.PKEY = Guid.NewGuid.ToString("N")
						newRow.REFPKEY = PKEY
						ct.AddRow(newRow)
						Return newRow
					End Get
				End Property

				''' <summary>
				''' Reads and writes only the VALUEDB and VALUE columns of the KLASSMRBER child and
				''' leaves its ID group alone.
				''' </summary>
				Public Property KLASSMR() As String
					Get
						Return KLASSMRBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)

						' A single evaluation of KLASSMRBER_Row covers both the check and the
						' writes.
						With KLASSMRBER_Row
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Also creates the KLASSMRBER child row when it is missing, because it goes
				''' through the accessor.
				''' </summary>
				Public ReadOnly Property KLASSMR_DESC() As String
					Get
						Return KLASSMRBER_Row.VALUE
					End Get
				End Property



				''' <summary>
				''' Find-or-create for the KLASSMRANZMANBER child, keyed by REFPKEY equal to this
				''' row's PKEY.
				''' </summary>
				Public ReadOnly Property KLASSMRANZMANBER_Row() As KLASSMRANZMANBERTable.KLASSMRANZMANBERRow
					Get
						Dim ct As KLASSMRANZMANBERTable = CType(GetSafeChildTableProperties("KLASSMRANZMANBER"), KLASSMRANZMANBERTable)

						Dim childRows As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)
						If childRows.Count Then
							Return CType(childRows.Item(0), KLASSMRANZMANBERTable.KLASSMRANZMANBERRow)
						End If
						Dim newRow As KLASSMRANZMANBERTable.KLASSMRANZMANBERRow = CType(ct.NewRow(), KLASSMRANZMANBERTable.KLASSMRANZMANBERRow)
						' Replaces the RowIdentifier-based key set by InitRow with a 32-digit GUID
						' string.
						newRow.PKEY = Guid.NewGuid.ToString("N")
						newRow.REFPKEY = PKEY
						ct.AddRow(newRow)
						Return newRow
					End Get
				End Property

				''' <summary>
				''' Keeps VALUEDB and VALUE of the KLASSMRANZMANBER child equal and writes only when
				''' the value changes.
				''' </summary>
				Public Property KLASSMRANZMAN() As String
					Get
						Return KLASSMRANZMANBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)

						With KLASSMRANZMANBER_Row
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Display counterpart of KLASSMRANZMAN, read from the child's VALUE column.
				''' </summary>
				Public ReadOnly Property KLASSMRANZMAN_DESC() As String
					Get
						Return KLASSMRANZMANBER_Row.VALUE
					End Get
				End Property



				''' <summary>
				''' Find-or-create for the KLASSMRNATBER child; this is the last of the four
				''' accessors and follows the same steps.
				''' </summary>
				Public ReadOnly Property KLASSMRNATBER_Row() As KLASSMRNATBERTable.KLASSMRNATBERRow
					Get
						Dim ct As KLASSMRNATBERTable = CType(GetSafeChildTableProperties("KLASSMRNATBER"), KLASSMRNATBERTable)

						Dim childRows As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)
						If childRows.Count Then
							Return CType(childRows.Item(0), KLASSMRNATBERTable.KLASSMRNATBERRow)
						End If
						Dim newRow As KLASSMRNATBERTable.KLASSMRNATBERRow = CType(ct.NewRow(), KLASSMRNATBERTable.KLASSMRNATBERRow)
						newRow.PKEY = Guid.NewGuid.ToString("N")
						newRow.REFPKEY = PKEY
						' The row is added only after its keys are set, in the same order as the
						' other three accessors.
						ct.AddRow(newRow)
						Return newRow
					End Get
				End Property

				''' <summary>
				''' Same change-only dual write as the other value properties, aimed at the
				''' KLASSMRNATBER child.
				''' </summary>
				Public Property KLASSMRNAT() As String
					Get
						Return KLASSMRNATBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)

						With KLASSMRNATBER_Row
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Reads the child's VALUE column, creating the child row first when none exists
				''' yet.
				''' </summary>
				Public ReadOnly Property KLASSMRNAT_DESC() As String
					Get
						Return KLASSMRNATBER_Row.VALUE
					End Get
				End Property

			End Class
		End Class

		''' <summary>
		''' Child table for the KLASSMRANZBER value of one BV_KLASSMRBER row; its REFPKEY holds the
		''' parent's PKEY, and the parent reaches the table by its name.
		''' </summary>
		Public Class KLASSMRANZBERTable
			Inherits ObroFen.Data.Specialized.ModelTable


			''' <summary>
			''' PKEY and REFPKEY are declared before IDX here, the reverse of the parent table, and
			''' AddColumns keeps this order.
			''' </summary>
			Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#Region "Konstruktoren"

			''' <summary>
			''' Parameterless constructor, used by Clone; it creates the same columns as the
			''' parent-aware one but has no parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("KLASSMRANZBER")
				Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
				Me.PKEYColumn.IsPKey = True
				Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Called from BV_KLASSMRBERTable.CreateChildTables; the name passed here is the key
			''' that CreateColumns, CreateRelation and GetSafeChildTableProperties look up.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_KLASSMRBERTable)
				MyBase.New("KLASSMRANZBER", parentTable)
				Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
				Me.PKEYColumn.IsPKey = True
				Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub
#End Region

			''' <summary>
			''' The copy comes from the parameterless constructor, so it has no parent table; only
			''' Expressions and ExtendedProperties are copied over.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim result As ObroFen.Data.ModelTable = New BV_KLASSMRBERView.KLASSMRANZBERTable()

				Me.Expressions.CopyTo(result.Expressions)
				Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function

			''' <summary>
			''' Registers all eight column fields; both constructors call it only after every field
			''' is assigned.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub

			''' <summary>
			''' Fills PKEY from RowIdentifier; the parent's KLASSMRANZBER_Row then replaces it with
			''' a GUID string.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(CType(New KLASSMRANZBERRow(Me), ObroFen.Data.ModelRow))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(KLASSMRANZBERRow)
				End Get
			End Property

			''' <summary>
			''' Detail marks the four child tables, while the parent reports Dependent.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Detail
				End Get
			End Property

			''' <summary>
			''' Typed child row: each property reads or writes one column of the owning
			''' KLASSMRANZBERTable through Get and Set.
			''' </summary>
			Public Class KLASSMRANZBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As KLASSMRANZBERTable)
					MyBase.New(table)
				End Sub


				''' <summary>
				''' Set twice for rows made by the parent accessor: first by InitRow, then with a
				''' GUID string.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRANZBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRANZBERTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Must equal the parent's PKEY for the parent accessor to find this row.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRANZBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRANZBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX() As Integer
					Get
						Return Me.Get(Of Integer)(CType(_container, KLASSMRANZBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(Of Integer)(CType(_container, KLASSMRANZBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' The parent's KLASSMRANZ setter writes this together with VALUEDB, and the
				''' parent's KLASSMRANZ_DESC returns it.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRANZBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRANZBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRANZBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRANZBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRANZBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRANZBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRANZBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRANZBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' The value the parent's KLASSMRANZ property returns, and the one its setter
				''' compares against.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRANZBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRANZBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
		End Class

		''' <summary>
		''' Same shape as the other child tables, plus five ID columns between IDX and the VALUE
		''' group; the parent's KLASSMR accessors touch only VALUE and VALUEDB.
		''' </summary>
		Public Class KLASSMRBERTable
			Inherits ObroFen.Data.Specialized.ModelTable


			Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
			Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#Region "Konstruktoren"

			''' <summary>
			''' Parameterless constructor for Clone, creating all thirteen column fields without a
			''' parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("KLASSMRBER")
				Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
				Me.PKEYColumn.IsPKey = True
				Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
				Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
				Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
				Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
				Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
				Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Parent-aware constructor called by CreateChildTables; it registers the table under
			''' the name KLASSMRBER.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_KLASSMRBERTable)
				MyBase.New("KLASSMRBER", parentTable)
				Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
				Me.PKEYColumn.IsPKey = True
				Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
				Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
				Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
				Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
				Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
				Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub
#End Region

			''' <summary>
			''' Copies only Expressions and ExtendedProperties into a table built without a parent.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim result As ObroFen.Data.ModelTable = New BV_KLASSMRBERView.KLASSMRBERTable()

				Me.Expressions.CopyTo(result.Expressions)
				Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function

			''' <summary>
			''' Column order: keys and IDX first, then the ID group, then the VALUE group, which is
			''' the same order the view wraps them in.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.IDColumn)
				Me.Columns.Add(Me.IDFICColumn)
				Me.Columns.Add(Me.IDQMODEColumn)
				Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
				Me.Columns.Add(Me.IDDBColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub

			''' <summary>
			''' Writes RowIdentifier into PKEY, the only column flagged IsPKey in this table.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(CType(New KLASSMRBERRow(Me), ObroFen.Data.ModelRow))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(KLASSMRBERRow)
				End Get
			End Property

			''' <summary>
			''' One of the four Detail tables under BV_KLASSMRBERTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Detail
				End Get
			End Property

			''' <summary>
			''' Typed row for KLASSMRBER; it is the only child row class with ID properties.
			''' </summary>
			Public Class KLASSMRBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As KLASSMRBERTable)
					MyBase.New(table)
				End Sub


				Public Property PKEY() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRBERTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Links the row to the BV_KLASSMRBER row whose PKEY it holds.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX() As Integer
					Get
						Return Me.Get(Of Integer)(CType(_container, KLASSMRBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(Of Integer)(CType(_container, KLASSMRBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' The ID group is written only through these properties or the view's
				''' KLASSMRBER_ID* columns, never by the parent row's accessors.
				''' </summary>
				Public Property ID() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRBERTable).IDColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRBERTable).IDColumn, value)
					End Set
				End Property

				Public Property IDFIC() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRBERTable).IDFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRBERTable).IDQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' IDDB sits beside IDINFOCONDPARAM and the rest of the ID group; nothing shown
				''' here keeps it in step with ID.
				''' </summary>
				Public Property IDDB() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRBERTable).IDDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRBERTable).IDDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' Kept equal to VALUEDB when the parent's KLASSMR setter changes the value.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' The value returned by the parent's KLASSMR property and compared by its setter.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
		End Class

		''' <summary>
		''' Child table for the KLASSMRANZMANBER value; it has the same eight columns as
		''' KLASSMRANZBERTable.
		''' </summary>
		Public Class KLASSMRANZMANBERTable
			Inherits ObroFen.Data.Specialized.ModelTable


			Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#Region "Konstruktoren"

			''' <summary>
			''' Used only by Clone; the copy has no parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("KLASSMRANZMANBER")
				Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
				Me.PKEYColumn.IsPKey = True
				Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Created by BV_KLASSMRBERTable.CreateChildTables under the name KLASSMRANZMANBER.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_KLASSMRBERTable)
				MyBase.New("KLASSMRANZMANBER", parentTable)
				Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
				Me.PKEYColumn.IsPKey = True
				Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub
#End Region

			''' <summary>
			''' The copy keeps Expressions and ExtendedProperties and nothing else.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim result As ObroFen.Data.ModelTable = New BV_KLASSMRBERView.KLASSMRANZMANBERTable()

				Me.Expressions.CopyTo(result.Expressions)
				Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function

			''' <summary>
			''' Registers the key columns first and VALUEDB last.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub

			''' <summary>
			''' The primary key starts as RowIdentifier, until the parent accessor assigns a GUID
			''' string.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(CType(New KLASSMRANZMANBERRow(Me), ObroFen.Data.ModelRow))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(KLASSMRANZMANBERRow)
				End Get
			End Property

			''' <summary>
			''' Detail, like the other children.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Detail
				End Get
			End Property

			''' <summary>
			''' Typed row for KLASSMRANZMANBER; every property works through the owning table's
			''' column fields.
			''' </summary>
			Public Class KLASSMRANZMANBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As KLASSMRANZMANBERTable)
					MyBase.New(table)
				End Sub


				Public Property PKEY() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRANZMANBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRANZMANBERTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Holds the parent's PKEY and is set by KLASSMRANZMANBER_Row when the parent
				''' creates the row.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRANZMANBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRANZMANBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX() As Integer
					Get
						Return Me.Get(Of Integer)(CType(_container, KLASSMRANZMANBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(Of Integer)(CType(_container, KLASSMRANZMANBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' The parent's KLASSMRANZMAN_DESC reads this column.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRANZMANBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRANZMANBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRANZMANBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRANZMANBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRANZMANBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRANZMANBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRANZMANBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRANZMANBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' The parent's KLASSMRANZMAN property reads and writes this column.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRANZMANBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRANZMANBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
		End Class

		''' <summary>
		''' Child table for the KLASSMRNATBER value; it has the same eight columns as
		''' KLASSMRANZBERTable.
		''' </summary>
		Public Class KLASSMRNATBERTable
			Inherits ObroFen.Data.Specialized.ModelTable


			Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#Region "Konstruktoren"

			''' <summary>
			''' Parameterless constructor for Clone.
			''' </summary>
			Protected Sub New()
				MyBase.New("KLASSMRNATBER")
				Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
				Me.PKEYColumn.IsPKey = True
				Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Created with Me as parent in CreateChildTables; the name KLASSMRNATBER is what the
			''' parent and the view look it up by.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_KLASSMRBERTable)
				MyBase.New("KLASSMRNATBER", parentTable)
				Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
				Me.PKEYColumn.IsPKey = True
				Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub
#End Region

			''' <summary>
			''' The copy keeps only Expressions and ExtendedProperties.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim result As ObroFen.Data.ModelTable = New BV_KLASSMRBERView.KLASSMRNATBERTable()

				Me.Expressions.CopyTo(result.Expressions)
				Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function

			''' <summary>
			''' Both constructors call this once all eight fields are set.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub

			''' <summary>
			''' Fills PKEY from RowIdentifier when NewRow creates a row.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(CType(New KLASSMRNATBERRow(Me), ObroFen.Data.ModelRow))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(KLASSMRNATBERRow)
				End Get
			End Property

			''' <summary>
			''' Detail, like the other three children.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Detail
				End Get
			End Property

			''' <summary>
			''' Typed row for KLASSMRNATBER.
			''' </summary>
			Public Class KLASSMRNATBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As KLASSMRNATBERTable)
					MyBase.New(table)
				End Sub


				Public Property PKEY() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRNATBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRNATBERTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Matches the PKEY of the owning BV_KLASSMRBER row once the parent's accessor has
				''' created this row.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRNATBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRNATBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX() As Integer
					Get
						Return Me.Get(Of Integer)(CType(_container, KLASSMRNATBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(Of Integer)(CType(_container, KLASSMRNATBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' Returned by the parent's KLASSMRNAT_DESC and overwritten together with VALUEDB
				''' by its KLASSMRNAT setter.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRNATBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRNATBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRNATBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRNATBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRNATBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRNATBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRNATBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRNATBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' The value behind the parent's KLASSMRNAT property.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.Get(Of String)(CType(_container, KLASSMRNATBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(_container, KLASSMRNATBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
		End Class

		Partial Public Class BV_KLASSMRBERRowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' DisplayName comes from System.ComponentModel: the VALUE column is labelled with a
			''' _DESC name and the VALUEDB column with the bare table name, matching the row's
			''' KLASSMRANZ_DESC and KLASSMRANZ pair.
			''' </summary>
			<DisplayName("KLASSMRANZBER_DESC")>
			Public Property KLASSMRANZBER_VALUE() As String
				Get
					' Casts _container to BV_KLASSMRBERView, so this row view works only inside
					' that view, and passes the view column to Get as a ModelColumn(Of String).
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					' Writes only the VALUE view column; unlike BV_KLASSMRBERRow.KLASSMRANZ, it
					' does not update VALUEDB as well.
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRANZBER_VALUEFIC")>
			Public Property KLASSMRANZBER_VALUEFIC() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRANZBER_VALUEQMODE")>
			Public Property KLASSMRANZBER_VALUEQMODE() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRANZBER_VALUEINFOCONDPARAM")>
			Public Property KLASSMRANZBER_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			''' <summary>
			''' Labelled with the bare table name; setting it here leaves the _DESC column alone, so
			''' the two can differ, whereas the row's KLASSMRANZ setter keeps them equal.
			''' </summary>
			<DisplayName("KLASSMRANZBER")>
			Public Property KLASSMRANZBER_VALUEDB() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			''' <summary>
			''' The ID group exists only for KLASSMRBER, and its display names equal the property
			''' names, unlike the VALUE and VALUEDB properties.
			''' </summary>
			<DisplayName("KLASSMRBER_ID")>
			Public Property KLASSMRBER_ID() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRBER_IDFIC")>
			Public Property KLASSMRBER_IDFIC() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRBER_IDQMODE")>
			Public Property KLASSMRBER_IDQMODE() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRBER_IDINFOCONDPARAM")>
			Public Property KLASSMRBER_IDINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			''' <summary>
			''' Reads and writes KLASSMRBERTable.IDDBColumn through the view column created in
			''' CreateColumns.
			''' </summary>
			<DisplayName("KLASSMRBER_IDDB")>
			Public Property KLASSMRBER_IDDB() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_IDDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			''' <summary>
			''' The KLASSMRBER VALUE column, shown under a _DESC label like the VALUE columns of the
			''' other children.
			''' </summary>
			<DisplayName("KLASSMRBER_DESC")>
			Public Property KLASSMRBER_VALUE() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRBER_VALUEFIC")>
			Public Property KLASSMRBER_VALUEFIC() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRBER_VALUEQMODE")>
			Public Property KLASSMRBER_VALUEQMODE() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRBER_VALUEINFOCONDPARAM")>
			Public Property KLASSMRBER_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			''' <summary>
			''' The value that BV_KLASSMRBERRow.KLASSMR works on, exposed here without the matching
			''' VALUE update.
			''' </summary>
			<DisplayName("KLASSMRBER")>
			Public Property KLASSMRBER_VALUEDB() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			''' <summary>
			''' KLASSMRANZMANBER properties follow the same labelling: _DESC for VALUE and the bare
			''' name for VALUEDB.
			''' </summary>
			<DisplayName("KLASSMRANZMANBER_DESC")>
			Public Property KLASSMRANZMANBER_VALUE() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRANZMANBER_VALUEFIC")>
			Public Property KLASSMRANZMANBER_VALUEFIC() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRANZMANBER_VALUEQMODE")>
			Public Property KLASSMRANZMANBER_VALUEQMODE() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRANZMANBER_VALUEINFOCONDPARAM")>
			Public Property KLASSMRANZMANBER_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			''' <summary>
			''' Writes only VALUEDB of the KLASSMRANZMANBER child row through the view.
			''' </summary>
			<DisplayName("KLASSMRANZMANBER")>
			Public Property KLASSMRANZMANBER_VALUEDB() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRANZMANBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			''' <summary>
			''' KLASSMRNATBER properties, the last group in the row view, in the same order as the
			''' view's columns.
			''' </summary>
			<DisplayName("KLASSMRNATBER_DESC")>
			Public Property KLASSMRNATBER_VALUE() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRNATBER_VALUEFIC")>
			Public Property KLASSMRNATBER_VALUEFIC() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRNATBER_VALUEQMODE")>
			Public Property KLASSMRNATBER_VALUEQMODE() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			<DisplayName("KLASSMRNATBER_VALUEINFOCONDPARAM")>
			Public Property KLASSMRNATBER_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

			''' <summary>
			''' Writes only VALUEDB of the KLASSMRNATBER child through the view column; the _DESC
			''' column keeps its previous value.
			''' </summary>
			<DisplayName("KLASSMRNATBER")>
			Public Property KLASSMRNATBER_VALUEDB() As String
				Get
					Return Me.Get(CType(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(CType(_container, BV_KLASSMRBERView).KLASSMRNATBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
				End Set
			End Property

		End Class
	End Class

End Namespace


'$006 12.04.2021 5611 Multiroentgenbild per Multiselect KLASSMRBER/KLASSMRNATBER/KLASSMRANZMANBER/KLASSMRANZBER
