' Maps one record kind to a flat, bindable view. BV_REAKTIONDTIDBERTable holds the main rows, and
' each main row owns child rows in REAKTIONDTIDBERTable and REAKTIONUIDIDBERTable, joined from the
' parent's PKEY to the child's REFPKEY. When the main table is built under a TAXA table, it adds
' its columns, creates both child tables, and then registers the two relations by table name, so
' that order has to hold. BV_REAKTIONDTIDBERView reads the three tables back by name in
' CreateColumns and exposes sixteen prefixed columns, which BV_REAKTIONDTIDBERRowView reads and
' writes through the view. On the table row, REAKTIONDT and REAKTIONUID go through accessors that
' return the first child row for the parent key, or create and add one, so merely reading them can
' add rows.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Namespace BaseTypes.P6.TAXA
	Partial Public Class BV_REAKTIONDTIDBERView
		Inherits ObroFen.Data.Specialized.ModelView

		' Table vars
		Protected _BV_REAKTIONDTIDBER_IDColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Together with _BV_REAKTIONDTIDBER_IDColumn above, these wrap the main table's five ID
		''' columns. The main table's PKEY, REFPKEY and IDX get no view column, so the view cannot
		''' reach them.
		''' </summary>
		Protected _BV_REAKTIONDTIDBER_IDFICColumn As ModelColumn(Of String, String)
		Protected _BV_REAKTIONDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
		Protected _BV_REAKTIONDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BV_REAKTIONDTIDBER_IDDBColumn As ModelColumn(Of String, String)

		''' <summary>
		''' These wrap the first child table, REAKTIONDTIDBER. Both child tables use the same column
		''' names (VALUE, VALUEFIC and so on), so the table prefix is what keeps the view's column
		''' names distinct.
		''' </summary>
		Protected _REAKTIONDTIDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _REAKTIONDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _REAKTIONDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _REAKTIONDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _REAKTIONDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)

		''' <summary>
		''' These wrap the second child table, REAKTIONUIDIDBER. That table has one column more than
		''' the first, VALUE1, so this group has six fields instead of five.
		''' </summary>
		Protected _REAKTIONUIDIDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _REAKTIONUIDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _REAKTIONUIDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _REAKTIONUIDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _REAKTIONUIDIDBER_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _REAKTIONUIDIDBER_VALUE1Column As ModelColumn(Of String, String)

		''' <summary>
		''' Builds a root view directly over a main table, with no parent row. Every constructor
		''' passes the same view name, "TAXA_BV_REAKTIONDTIDBER", to the base class.
		''' </summary>
		Public Sub New(mt As BV_REAKTIONDTIDBERTable)
			MyBase.New("TAXA_BV_REAKTIONDTIDBER", mt)
		End Sub

		' Parent: TAXAView.TAXARowView
		Public Sub New(parentRow As TAXAView.TAXARowView, relation As ObroFen.Data.ModelRelation)
			' The four parent-row overloads differ only in the static type of parentRow.
			' CreateView on the main table picks one of them by testing the runtime type of the
			' row.
			MyBase.New("TAXA_BV_REAKTIONDTIDBER", parentRow, relation)
		End Sub

		' Parent: TAXAView.TAXATable.TAXARow
		Public Sub New(parentRow As TAXAView.TAXATable.TAXARow, relation As ObroFen.Data.ModelRelation)
			MyBase.New("TAXA_BV_REAKTIONDTIDBER", parentRow, relation)
		End Sub

		' Parent: BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERRowView
		Public Sub New(parentRow As BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERRowView, relation As ObroFen.Data.ModelRelation)
			' A row of this same kind, either as a row view or as a table row, is also accepted as
			' a parent, so these views can be nested under rows of their own kind.
			MyBase.New("TAXA_BV_REAKTIONDTIDBER", parentRow, relation)
		End Sub

		' Parent: BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow
		Public Sub New(parentRow As BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New("TAXA_BV_REAKTIONDTIDBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Builds the view's columns from the tables the base class keeps in _tables. They are
		''' looked up by the keys "BV_REAKTIONDTIDBER", "REAKTIONDTIDBER" and "REAKTIONUIDIDBER",
		''' which match the names the three table constructors pass to their base class.
		''' </summary>
		Protected Overrides Sub CreateColumns()

			Dim mtMain As BV_REAKTIONDTIDBERTable = _tables.Value("BV_REAKTIONDTIDBER")
			Dim mtChild_0 As REAKTIONDTIDBERTable = _tables.Value("REAKTIONDTIDBER")
			Dim mtChild_1 As REAKTIONUIDIDBERTable = _tables.Value("REAKTIONUIDIDBER")

			' Each view column gets a table-prefixed name and is tied to the matching source
			' column. They are added to Columns in this order: the main table first, then the
			' first child, then the second child, sixteen columns in all.
			_BV_REAKTIONDTIDBER_IDColumn = New ModelColumn(Of String, String)("BV_REAKTIONDTIDBER_ID", mtMain.IDColumn)
			Columns.Add(_BV_REAKTIONDTIDBER_IDColumn)
			_BV_REAKTIONDTIDBER_IDFICColumn = New ModelColumn(Of String, String)("BV_REAKTIONDTIDBER_IDFIC", mtMain.IDFICColumn)
			Columns.Add(_BV_REAKTIONDTIDBER_IDFICColumn)
			_BV_REAKTIONDTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BV_REAKTIONDTIDBER_IDQMODE", mtMain.IDQMODEColumn)
			Columns.Add(_BV_REAKTIONDTIDBER_IDQMODEColumn)
			_BV_REAKTIONDTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_REAKTIONDTIDBER_IDINFOCONDPARAM", mtMain.IDINFOCONDPARAMColumn)
			Columns.Add(_BV_REAKTIONDTIDBER_IDINFOCONDPARAMColumn)
			_BV_REAKTIONDTIDBER_IDDBColumn = New ModelColumn(Of String, String)("BV_REAKTIONDTIDBER_IDDB", mtMain.IDDBColumn)
			Columns.Add(_BV_REAKTIONDTIDBER_IDDBColumn)

			' These columns are tied to the first child table's columns rather than to the main
			' table's.
			_REAKTIONDTIDBER_VALUEColumn = New ModelColumn(Of String, String)("REAKTIONDTIDBER_VALUE", mtChild_0.VALUEColumn)
			Columns.Add(_REAKTIONDTIDBER_VALUEColumn)
			_REAKTIONDTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("REAKTIONDTIDBER_VALUEFIC", mtChild_0.VALUEFICColumn)
			Columns.Add(_REAKTIONDTIDBER_VALUEFICColumn)
			_REAKTIONDTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("REAKTIONDTIDBER_VALUEQMODE", mtChild_0.VALUEQMODEColumn)
			Columns.Add(_REAKTIONDTIDBER_VALUEQMODEColumn)
			_REAKTIONDTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REAKTIONDTIDBER_VALUEINFOCONDPARAM", mtChild_0.VALUEINFOCONDPARAMColumn)
			Columns.Add(_REAKTIONDTIDBER_VALUEINFOCONDPARAMColumn)
			_REAKTIONDTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("REAKTIONDTIDBER_VALUEDB", mtChild_0.VALUEDBColumn)
			Columns.Add(_REAKTIONDTIDBER_VALUEDBColumn)

			' This group takes one column more than the group above, because the second child
			' table also has VALUE1.
			_REAKTIONUIDIDBER_VALUEColumn = New ModelColumn(Of String, String)("REAKTIONUIDIDBER_VALUE", mtChild_1.VALUEColumn)
			Columns.Add(_REAKTIONUIDIDBER_VALUEColumn)
			_REAKTIONUIDIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("REAKTIONUIDIDBER_VALUEFIC", mtChild_1.VALUEFICColumn)
			Columns.Add(_REAKTIONUIDIDBER_VALUEFICColumn)
			_REAKTIONUIDIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("REAKTIONUIDIDBER_VALUEQMODE", mtChild_1.VALUEQMODEColumn)
			Columns.Add(_REAKTIONUIDIDBER_VALUEQMODEColumn)
			_REAKTIONUIDIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REAKTIONUIDIDBER_VALUEINFOCONDPARAM", mtChild_1.VALUEINFOCONDPARAMColumn)
			Columns.Add(_REAKTIONUIDIDBER_VALUEINFOCONDPARAMColumn)
			_REAKTIONUIDIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("REAKTIONUIDIDBER_VALUEDB", mtChild_1.VALUEDBColumn)
			Columns.Add(_REAKTIONUIDIDBER_VALUEDBColumn)
			_REAKTIONUIDIDBER_VALUE1Column = New ModelColumn(Of String, String)("REAKTIONUIDIDBER_VALUE1", mtChild_1.VALUE1Column)
			Columns.Add(_REAKTIONUIDIDBER_VALUE1Column)
		End Sub

		''' <summary>
		''' These read-only accessors are how BV_REAKTIONDTIDBERRowView reaches the columns. The
		''' fields are assigned only in CreateColumns, so each accessor returns Nothing until that
		''' has run.
		''' </summary>
		Public ReadOnly Property BV_REAKTIONDTIDBER_IDColumn As ModelColumn(Of String, String)
			Get
				Return _BV_REAKTIONDTIDBER_IDColumn
			End Get
		End Property
		Public ReadOnly Property BV_REAKTIONDTIDBER_IDFICColumn As ModelColumn(Of String, String)
			Get
				Return _BV_REAKTIONDTIDBER_IDFICColumn
			End Get
		End Property
		Public ReadOnly Property BV_REAKTIONDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _BV_REAKTIONDTIDBER_IDQMODEColumn
			End Get
		End Property
		Public ReadOnly Property BV_REAKTIONDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _BV_REAKTIONDTIDBER_IDINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property BV_REAKTIONDTIDBER_IDDBColumn As ModelColumn(Of String, String)
			Get
				Return _BV_REAKTIONDTIDBER_IDDBColumn
			End Get
		End Property
		Public ReadOnly Property REAKTIONDTIDBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _REAKTIONDTIDBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property REAKTIONDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _REAKTIONDTIDBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property REAKTIONDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _REAKTIONDTIDBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property REAKTIONDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _REAKTIONDTIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property REAKTIONDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _REAKTIONDTIDBER_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property REAKTIONUIDIDBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _REAKTIONUIDIDBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property REAKTIONUIDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _REAKTIONUIDIDBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property REAKTIONUIDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _REAKTIONUIDIDBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property REAKTIONUIDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _REAKTIONUIDIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property REAKTIONUIDIDBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _REAKTIONUIDIDBER_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property REAKTIONUIDIDBER_VALUE1Column As ModelColumn(Of String, String)
			Get
				Return _REAKTIONUIDIDBER_VALUE1Column
			End Get
		End Property

		''' <summary>
		''' Wraps a base row in the typed row view. When innerRow is not a BV_REAKTIONDTIDBERRow,
		''' TryCast yields Nothing, and that Nothing is passed to the row view without a check.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New BV_REAKTIONDTIDBERRowView(Me, TryCast(innerRow, BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow))
		End Function

		''' <summary>
		''' Reports the same row view type that NewRow creates.
		''' </summary>
		Public Overloads Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(BV_REAKTIONDTIDBERRowView)
			End Get
		End Property

		''' <summary>
		''' Main table of the group. Its rows carry PKEY, REFPKEY, IDX and five ID columns, and each
		''' row reaches its two child rows by matching its PKEY against the children's REFPKEY.
		''' </summary>
		Public Class BV_REAKTIONDTIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' PKEY is the only column in this table flagged IsPKey. REFPKEY and IDX are plain
			''' columns, and IDX is the only one not typed as String.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)

			Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
			''' <summary>
			''' This parameterless constructor, used by Clone, adds only the table's own columns.
			''' Unlike the constructor that takes a parent table, it creates no child tables and no
			''' relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("BV_REAKTIONDTIDBER")

				' In Visual Basic, instance field initializers run right after MyBase.New returns.
				' The column fields are therefore already assigned when AddColumns adds them.
				AddColumns()

				InitClass()
			End Sub

			' Parent: TAXAView.TAXATable
			Public Sub New(parentTable As TAXAView.TAXATable)
				' Builds the main table as a member of a TAXA table, passing the name that
				' CreateColumns later uses to find it.
				MyBase.New("BV_REAKTIONDTIDBER", parentTable)

				AddColumns()
				' The child tables have to exist before the relations below. CreateRelation
				' receives child columns fetched by table name through Column("REAKTIONDTIDBER",
				' "REFPKEY") and Column("REAKTIONUIDIDBER", "REFPKEY").
				CreateChildTables()
				' Each relation joins this table's PKEY to a child's REFPKEY. That is the same key
				' pair that REAKTIONDTIDBER_Row and REAKTIONUIDIDBER_Row search by when they look
				' for a row's child.
				CreateRelation("BV_REAKTIONDTIDBER_REAKTIONDTIDBER", Columns.Column("PKEY"), Column("REAKTIONDTIDBER", "REFPKEY"), True)
				CreateRelation("BV_REAKTIONDTIDBER_REAKTIONUIDIDBER", Columns.Column("PKEY"), Column("REAKTIONUIDIDBER", "REFPKEY"), True)
				' InitClass runs last in both constructors, after the columns are in place and, in
				' this constructor, after the child tables and relations as well.
				InitClass()
			End Sub


			''' <summary>
			''' Clones through the parameterless constructor, which adds columns only. Whatever
			''' child tables and relations the clone ends up with is left to InitClone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New BV_REAKTIONDTIDBERTable)
			End Function

			''' <summary>
			''' Adds the eight columns in a fixed order: PKEY, REFPKEY, IDX, then the five ID
			''' columns.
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
			End Sub

			Protected Overridable Sub CreateChildTables()
				' Both child tables are created with Me as their parent, and the locals are not
				' used again. Later code in this class finds the child tables only by their names.
				Dim mtChild_0 As New REAKTIONDTIDBERTable(Me)
				Dim mtChild_1 As New REAKTIONUIDIDBERTable(Me)
			End Sub

			''' <summary>
			''' Chooses a view constructor from the runtime type of parentRow. Nothing gives a root
			''' view over this table, the four known parent types each get their matching overload,
			''' and any other type goes to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New BV_REAKTIONDTIDBERView(Me)
				ElseIf TypeOf (parentRow) Is TAXAView.TAXARowView Then
					' TryCast cannot yield Nothing in these branches, because the TypeOf test just
					' before each one has passed.
					Return New BV_REAKTIONDTIDBERView(TryCast(parentRow, TAXAView.TAXARowView), parentRelation)
				ElseIf TypeOf (parentRow) Is TAXAView.TAXATable.TAXARow Then
					Return New BV_REAKTIONDTIDBERView(TryCast(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
				ElseIf TypeOf (parentRow) Is BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERRowView Then
					Return New BV_REAKTIONDTIDBERView(TryCast(parentRow, BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERRowView), parentRelation)
				ElseIf TypeOf (parentRow) Is BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow Then
					Return New BV_REAKTIONDTIDBERView(TryCast(parentRow, BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow), parentRelation)
				End If
				' Reached only for a parentRow that is not Nothing and is of none of the four
				' types tested above.
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Writes the row's RowIdentifier into PrimaryKeyColumn, so every row made by NewRow
			''' already has a key before it is added to the table.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New BV_REAKTIONDTIDBERRow(Me))
			End Function

			Public Overloads Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(BV_REAKTIONDTIDBERRow)
				End Get
			End Property

			''' <summary>
			''' The main table reports OneToOne, while both of its child tables report Lookup.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.OneToOne
				End Get
			End Property
			''' <summary>
			''' Typed row whose properties read and write through the owning table's column fields.
			''' _container must be a BV_REAKTIONDTIDBERTable, or each DirectCast throws
			''' InvalidCastException.
			''' </summary>
			Public Class BV_REAKTIONDTIDBERRow
				Inherits ObroFen.Data.ModelRow
				Public Sub New(table As BV_REAKTIONDTIDBERTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' REAKTIONDTIDBER_Row and REAKTIONUIDIDBER_Row search the children's REFPKEY for
				''' the current PKEY. After PKEY changes, they therefore find only children whose
				''' REFPKEY holds the new value.
				''' </summary>
				Public Property PKEY As String
					Get
						Return [Get](DirectCast(_container, BV_REAKTIONDTIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, BV_REAKTIONDTIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](DirectCast(_container, BV_REAKTIONDTIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, BV_REAKTIONDTIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Int32
					Get
						Return [Get](DirectCast(_container, BV_REAKTIONDTIDBERTable).IDXColumn)
					End Get
					Set(value As Int32)
						[Set](DirectCast(_container, BV_REAKTIONDTIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property ID As String
					Get
						Return [Get](DirectCast(_container, BV_REAKTIONDTIDBERTable).IDColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, BV_REAKTIONDTIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property IDFIC As String
					Get
						Return [Get](DirectCast(_container, BV_REAKTIONDTIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, BV_REAKTIONDTIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE As String
					Get
						Return [Get](DirectCast(_container, BV_REAKTIONDTIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, BV_REAKTIONDTIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM As String
					Get
						Return [Get](DirectCast(_container, BV_REAKTIONDTIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, BV_REAKTIONDTIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property IDDB As String
					Get
						Return [Get](DirectCast(_container, BV_REAKTIONDTIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, BV_REAKTIONDTIDBERTable).IDDBColumn, value)
					End Set
				End Property
				''' <summary>
				''' Find-or-create accessor for the first child. It asks the child table's index on
				''' REFPKEY for the rows whose REFPKEY equals this row's PKEY.
				''' </summary>
				Public ReadOnly Property REAKTIONDTIDBER_Row As REAKTIONDTIDBERTable.REAKTIONDTIDBERRow
					Get
						Dim table = DirectCast(GetSafeChildTableProperties("REAKTIONDTIDBER"), REAKTIONDTIDBERTable)
						Dim index = table.IndexContainer.GetIndex(table.REFPKEYColumn)
						Dim rs As ModelRowCollection = index.Rows(Me.PKEY)
						' With several matches, only rs(0) is used, and the other rows are never
						' reached through this property.
						If rs.Count <> 0 Then
							Return rs(0)
						End If
						' No child exists yet, so even a plain read adds a child row to the table.
						' For example, reading REAKTIONDT_DESC on a fresh row with PKEY "A" adds a
						' child with REFPKEY "A" and returns its VALUE, which is Nothing.
						Dim res As REAKTIONDTIDBERTable.REAKTIONDTIDBERRow = table.NewRow()
						' NewRow has already filled the key from RowIdentifier through InitRow.
						' That key is replaced here by a new Guid in "N" format, which is 32 hex
						' digits with no hyphens.
						res.PKEY = Guid.NewGuid.ToString("N")
						' REFPKEY is set to the value the index lookup above searches for, before
						' the row is added to the child table.
						res.REFPKEY = Me.PKEY
						table.AddRow(res)
						Return res
					End Get
				End Property

				''' <summary>
				''' The getter returns the child's VALUEDB, which is also the value the setter
				''' compares against.
				''' </summary>
				Public Property REAKTIONDT As String
					Get
						Return Me.REAKTIONDTIDBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With Me.REAKTIONDTIDBER_Row
							' The child is written only when Compare.[String] reports VALUEDB and
							' the new value as different, and then VALUE gets the same text.
							' Setting an equal value leaves VALUE untouched, even if VALUE differs
							' from VALUEDB.
							If Not Compare.[String](.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Returns the child's VALUE, not VALUEDB. The two differ only when VALUE was
				''' written directly on the child row rather than through REAKTIONDT.
				''' </summary>
				Public ReadOnly Property REAKTIONDT_DESC As String
					Get
						Return REAKTIONDTIDBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Same find-or-create pattern as REAKTIONDTIDBER_Row, but against
				''' REAKTIONUIDIDBER. Reading it can therefore add a row to that table as well.
				''' </summary>
				Public ReadOnly Property REAKTIONUIDIDBER_Row As REAKTIONUIDIDBERTable.REAKTIONUIDIDBERRow
					Get
						Dim table = DirectCast(GetSafeChildTableProperties("REAKTIONUIDIDBER"), REAKTIONUIDIDBERTable)
						Dim index = table.IndexContainer.GetIndex(table.REFPKEYColumn)
						Dim rs As ModelRowCollection = index.Rows(Me.PKEY)
						If rs.Count <> 0 Then
							Return rs(0)
						End If
						Dim res As REAKTIONUIDIDBERTable.REAKTIONUIDIDBERRow = table.NewRow()
						res.PKEY = Guid.NewGuid.ToString("N")
						res.REFPKEY = Me.PKEY
						table.AddRow(res)
						Return res
					End Get
				End Property

				''' <summary>
				''' Works like REAKTIONDT, reading and comparing the second child's VALUEDB.
				''' </summary>
				Public Property REAKTIONUID As String
					Get
						Return Me.REAKTIONUIDIDBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With Me.REAKTIONUIDIDBER_Row
							If Not Compare.[String](.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
								' On each change, VALUE1 is reset to Nothing in addition to
								' copying the value into VALUEDB and VALUE. A VALUE1 set earlier
								' does not survive a change made through this property.
								.VALUE1 = Nothing
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Returns the second child's VALUE, the counterpart of REAKTIONDT_DESC.
				''' </summary>
				Public ReadOnly Property REAKTIONUID_DESC As String
					Get
						Return REAKTIONUIDIDBER_Row.VALUE
					End Get
				End Property

			End Class

		End Class

		' Child table: REAKTIONDTIDBER

		Public Class REAKTIONDTIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' First child table. Each of its rows points to a main row by holding that row's PKEY
			''' in REFPKEY, and PKEY is again the only column flagged IsPKey.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)

			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
			''' <summary>
			''' Used by Clone. It adds the same columns as the other constructor, which does nothing
			''' more because this table has no children of its own.
			''' </summary>
			Protected Sub New()
				MyBase.New("REAKTIONDTIDBER")

				AddColumns()

				InitClass()
			End Sub

			' Parent: BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable
			Public Sub New(parentTable As BV_REAKTIONDTIDBERTable)
				' Passes the name "REAKTIONDTIDBER", which is the name that CreateColumns and
				' REAKTIONDTIDBER_Row use to find this table.
				MyBase.New("REAKTIONDTIDBER", parentTable)

				AddColumns()
				InitClass()
			End Sub


			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New REAKTIONDTIDBERTable)
			End Function

			''' <summary>
			''' Adds the eight columns in order: the three key and index columns, then the five
			''' value columns.
			''' </summary>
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

			''' <summary>
			''' Gives each new child row a key from RowIdentifier. REAKTIONDTIDBER_Row overwrites
			''' that key with a Guid when it creates the row.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New REAKTIONDTIDBERRow(Me))
			End Function

			Public Overloads Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(REAKTIONDTIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Lookup kind, while the main table reports OneToOne.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Lookup
				End Get
			End Property
			''' <summary>
			''' Typed child row. _container must be a REAKTIONDTIDBERTable for the DirectCast in
			''' each accessor to succeed.
			''' </summary>
			Public Class REAKTIONDTIDBERRow
				Inherits ObroFen.Data.ModelRow
				Public Sub New(table As REAKTIONDTIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](DirectCast(_container, REAKTIONDTIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, REAKTIONDTIDBERTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' REFPKEY holds the PKEY of the owning main row, and it is the key the main row's
				''' index lookup searches by.
				''' </summary>
				Public Property REFPKEY As String
					Get
						Return [Get](DirectCast(_container, REAKTIONDTIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, REAKTIONDTIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Int32
					Get
						Return [Get](DirectCast(_container, REAKTIONDTIDBERTable).IDXColumn)
					End Get
					Set(value As Int32)
						[Set](DirectCast(_container, REAKTIONDTIDBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' The main row's REAKTIONDT_DESC reads this value, and the REAKTIONDT setter
				''' writes it together with VALUEDB.
				''' </summary>
				Public Property VALUE As String
					Get
						Return [Get](DirectCast(_container, REAKTIONDTIDBERTable).VALUEColumn)
					End Get
					Set(newValue As String)
						[Set](DirectCast(_container, REAKTIONDTIDBERTable).VALUEColumn, newValue)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](DirectCast(_container, REAKTIONDTIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, REAKTIONDTIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](DirectCast(_container, REAKTIONDTIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, REAKTIONDTIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](DirectCast(_container, REAKTIONDTIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, REAKTIONDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' The main row's REAKTIONDT getter reads this value, and its setter compares
				''' against it before writing.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return [Get](DirectCast(_container, REAKTIONDTIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, REAKTIONDTIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class

		End Class

		' Child table: REAKTIONUIDIDBER

		Public Class REAKTIONUIDIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Second child table. It has the same layout as REAKTIONDTIDBERTable plus one more
			''' column, VALUE1.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)

			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
			''' <summary>
			''' VALUE1 exists only in this table. The main row's REAKTIONUID setter resets it to
			''' Nothing whenever VALUEDB changes.
			''' </summary>
			Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
			''' <summary>
			''' Used by Clone. It adds columns only, since this table has no children.
			''' </summary>
			Protected Sub New()
				MyBase.New("REAKTIONUIDIDBER")

				AddColumns()

				InitClass()
			End Sub

			' Parent: BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable
			Public Sub New(parentTable As BV_REAKTIONDTIDBERTable)
				' Passes the name "REAKTIONUIDIDBER", which CreateColumns and REAKTIONUIDIDBER_Row
				' use to find this table.
				MyBase.New("REAKTIONUIDIDBER", parentTable)

				AddColumns()
				InitClass()
			End Sub


			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New REAKTIONUIDIDBERTable)
			End Function

			''' <summary>
			''' Adds nine columns, one more than the first child table, with VALUE1 last.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(REFPKEYColumn)
				Columns.Add(IDXColumn)
				Columns.Add(VALUEColumn)
				Columns.Add(VALUEFICColumn)
				Columns.Add(VALUEQMODEColumn)
				Columns.Add(VALUEINFOCONDPARAMColumn)
				Columns.Add(VALUEDBColumn)
				Columns.Add(VALUE1Column)
			End Sub

			''' <summary>
			''' Same key seeding as in the first child table. REAKTIONUIDIDBER_Row replaces the key
			''' with a Guid.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New REAKTIONUIDIDBERRow(Me))
			End Function

			Public Overloads Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(REAKTIONUIDIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					' Lookup kind, like the first child table.
					Return PatConstants.enumTableKind.Lookup
				End Get
			End Property
			''' <summary>
			''' Typed row of the second child table. _container must be a REAKTIONUIDIDBERTable for
			''' the DirectCast in each accessor to succeed.
			''' </summary>
			Public Class REAKTIONUIDIDBERRow
				Inherits ObroFen.Data.ModelRow
				Public Sub New(table As REAKTIONUIDIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](DirectCast(_container, REAKTIONUIDIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, REAKTIONUIDIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](DirectCast(_container, REAKTIONUIDIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, REAKTIONUIDIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Int32
					Get
						Return [Get](DirectCast(_container, REAKTIONUIDIDBERTable).IDXColumn)
					End Get
					Set(value As Int32)
						[Set](DirectCast(_container, REAKTIONUIDIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](DirectCast(_container, REAKTIONUIDIDBERTable).VALUEColumn)
					End Get
					Set(newValue As String)
						[Set](DirectCast(_container, REAKTIONUIDIDBERTable).VALUEColumn, newValue)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](DirectCast(_container, REAKTIONUIDIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, REAKTIONUIDIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](DirectCast(_container, REAKTIONUIDIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, REAKTIONUIDIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](DirectCast(_container, REAKTIONUIDIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, REAKTIONUIDIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' The main row's REAKTIONUID getter reads this value and its setter compares
				''' against it.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return [Get](DirectCast(_container, REAKTIONUIDIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, REAKTIONUIDIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' Cleared by the main row's REAKTIONUID setter on every change of VALUEDB.
				''' </summary>
				Public Property VALUE1 As String
					Get
						Return [Get](DirectCast(_container, REAKTIONUIDIDBERTable).VALUE1Column)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, REAKTIONUIDIDBERTable).VALUE1Column, value)
					End Set
				End Property
			End Class

		End Class
		Partial Public Class BV_REAKTIONDTIDBERRowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' Each property reads or writes through the matching column accessor of the owning
			''' view, so _container must be a BV_REAKTIONDTIDBERView. The DisplayName attribute sets
			''' the label that System.ComponentModel-based binding shows for the property.
			''' </summary>
			<System.ComponentModel.DisplayName("ID")> _
			Public Property BV_REAKTIONDTIDBER_ID As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).BV_REAKTIONDTIDBER_IDColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).BV_REAKTIONDTIDBER_IDColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("IDFIC")> _
			Public Property BV_REAKTIONDTIDBER_IDFIC As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).BV_REAKTIONDTIDBER_IDFICColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).BV_REAKTIONDTIDBER_IDFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("IDQMODE")> _
			Public Property BV_REAKTIONDTIDBER_IDQMODE As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).BV_REAKTIONDTIDBER_IDQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).BV_REAKTIONDTIDBER_IDQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("IDINFOCONDPARAM")> _
			Public Property BV_REAKTIONDTIDBER_IDINFOCONDPARAM As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).BV_REAKTIONDTIDBER_IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).BV_REAKTIONDTIDBER_IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("IDDB")> _
			Public Property BV_REAKTIONDTIDBER_IDDB As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).BV_REAKTIONDTIDBER_IDDBColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).BV_REAKTIONDTIDBER_IDDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' The child's VALUE is labelled "REAKTIONDTIDBER_DESC", while VALUEDB further down is
			''' labelled plain "REAKTIONDTIDBER". That mirrors the table row, where REAKTIONDT_DESC
			''' reads VALUE and REAKTIONDT reads VALUEDB.
			''' </summary>
			<System.ComponentModel.DisplayName("REAKTIONDTIDBER_DESC")> _
			Public Property REAKTIONDTIDBER_VALUE As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONDTIDBER_VALUEColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONDTIDBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("REAKTIONDTIDBER_VALUEFIC")> _
			Public Property REAKTIONDTIDBER_VALUEFIC As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONDTIDBER_VALUEFICColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONDTIDBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("REAKTIONDTIDBER_VALUEQMODE")> _
			Public Property REAKTIONDTIDBER_VALUEQMODE As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONDTIDBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONDTIDBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("REAKTIONDTIDBER_VALUEINFOCONDPARAM")> _
			Public Property REAKTIONDTIDBER_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONDTIDBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONDTIDBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' This setter writes the VALUEDB view column alone. It does not run the
			''' compare-and-copy that the table row's REAKTIONDT setter does, and VALUE is not
			''' written with it.
			''' </summary>
			<System.ComponentModel.DisplayName("REAKTIONDTIDBER")> _
			Public Property REAKTIONDTIDBER_VALUEDB As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONDTIDBER_VALUEDBColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONDTIDBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' Labelled as the description column of the second child, in the same pairing as the
			''' first child's VALUE.
			''' </summary>
			<System.ComponentModel.DisplayName("REAKTIONUIDIDBER_DESC")> _
			Public Property REAKTIONUIDIDBER_VALUE As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONUIDIDBER_VALUEColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONUIDIDBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("REAKTIONUIDIDBER_VALUEFIC")> _
			Public Property REAKTIONUIDIDBER_VALUEFIC As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONUIDIDBER_VALUEFICColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONUIDIDBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("REAKTIONUIDIDBER_VALUEQMODE")> _
			Public Property REAKTIONUIDIDBER_VALUEQMODE As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONUIDIDBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONUIDIDBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("REAKTIONUIDIDBER_VALUEINFOCONDPARAM")> _
			Public Property REAKTIONUIDIDBER_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONUIDIDBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONUIDIDBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' As with the first child, this setter writes VALUEDB only, with no compare, no copy
			''' to VALUE and no reset of VALUE1.
			''' </summary>
			<System.ComponentModel.DisplayName("REAKTIONUIDIDBER")> _
			Public Property REAKTIONUIDIDBER_VALUEDB As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONUIDIDBER_VALUEDBColumn)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONUIDIDBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUE1 keeps its own name as its label, and it can be set here independently of
			''' VALUEDB.
			''' </summary>
			<System.ComponentModel.DisplayName("REAKTIONUIDIDBER_VALUE1")> _
			Public Property REAKTIONUIDIDBER_VALUE1 As String
				Get
					Return Me.Get(DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONUIDIDBER_VALUE1Column)
				End Get
				Set(value As String)
					Me.[Set](DirectCast(_container, BV_REAKTIONDTIDBERView).REAKTIONUIDIDBER_VALUE1Column, value)
				End Set
			End Property
		End Class
	End Class
End Namespace
