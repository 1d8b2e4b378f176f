' Defines the data tables and view for a BRAG record. BRAGTable holds the main row. Four child
' tables hang off it: BRAGST01, USERDATAENIDBER, USERDATZUIDBER and WAESL, each tied by its
' REFPKEY column to the main row's PKEY. A table built from a BRAGDocument adds its columns, then
' creates its child tables, then defines four named relations, then calls InitClass; the order
' matters because the relations look child columns up by table name. BRAGRow gives typed column
' properties, an indexer and enumeration over BRAGST01 rows, and get-or-create accessors that add
' a detail row the first time one is read. BRAGView maps ten BRAG columns and five WAESL columns
' into prefixed view columns, and BRAGRowView reads and writes through those view columns.
#Region "imports"

Imports PO7DataClassLibrary.BaseTypes.P6.BRAGST01
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions
Imports System.Runtime.CompilerServices
Imports PatConstants
#End Region 'imports

Namespace BaseTypes.P6.BRAG
	'Text+ T4VBSimple ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataTemplateT1 ' PO7ClassLibrary.Lib4DocumentClass

	'Text+ BaseClass ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataView
	Partial Public Class BRAGView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' View-level columns, one per projected source column. Each field is assigned once in
		''' CreateColumns and stays Nothing until that override has run, so the accessor properties
		''' below return Nothing before then.
		''' </summary>
		Protected _BRAG_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Protected _BRAG_DATUMÄN1Column As ModelColumn(Of Date, Date)
		Protected _BRAG_DATUMÄN2Column As ModelColumn(Of Date, Date)
		Protected _BRAG_DATUMÄN3Column As ModelColumn(Of Date, Date)
		Protected _BRAG_DATUMZUColumn As ModelColumn(Of Date, Date)
		Protected _BRAG_PKEYColumn As ModelColumn(Of String, String)
		Protected _BRAG_USERÄN1Column As ModelColumn(Of String, String)
		Protected _BRAG_USERÄN2Column As ModelColumn(Of String, String)
		Protected _BRAG_USERÄN3Column As ModelColumn(Of String, String)
		Protected _BRAG_USERZUColumn As ModelColumn(Of String, String)
		''' <summary>
		''' These five fields project columns of the WAESL detail table rather than of BRAG itself,
		''' which is why their names carry the WAESL_ prefix instead of BRAG_.
		''' </summary>
		Protected _WAESL_VALUEColumn As ModelColumn(Of String, String)
		Protected _WAESL_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _WAESL_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _WAESL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _WAESL_VALUEQMODEColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Builds a new BRAGTable bound to the given document and chains to the table-based
		''' constructor. A view made this way works on its own freshly created table, whose child
		''' tables and relations the document-bound table constructor has already set up.
		''' </summary>
		Public Sub New(ByVal document As BRAGDocument)
			MyClass.New(New BRAGTable(document))
		End Sub

		''' <summary>
		''' Wraps an existing table and always passes "BRAG" as the view name. BRAGTable.CreateView
		''' uses this constructor.
		''' </summary>
		Public Sub New(ByVal mt As BRAGTable)
			MyBase.New("BRAG", mt)
		End Sub

		''' <summary>
		''' Builds a view scoped by a parent row view and a relation; the base receives the same
		''' "BRAG" name as the table-based constructors.
		''' </summary>
		Public Sub New(ByVal parentRow As BRAGRowView, ByVal relation As ModelRelation)
			MyBase.New("BRAG", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the constructor above, but takes the table row itself instead of its view
		''' wrapper.
		''' </summary>
		Public Sub New(ByVal parentRow As BRAGTable.BRAGRow, ByVal relation As ModelRelation)
			MyBase.New("BRAG", parentRow, relation)
		End Sub

		Protected Overrides Sub CreateColumns()
			' Both source tables are fetched from the base's table map by name and cast with
			' DirectCast. If either entry is of another type, this throws InvalidCastException
			' before any column is added. The WAESL entry must be the WAESLTable nested in this
			' view.
			Dim BRAGTable = DirectCast(_tables.Value("BRAG"), BRAGView.BRAGTable)
			Dim WAESLTable = DirectCast(_tables.Value("WAESL"), BRAGView.WAESLTable)

			' Each view column gets the table name, an underscore and the column name, plus the
			' source column object taken from the table, so renaming a table column means changing
			' both the table field and this mapping. String columns pass Nothing as the last
			' argument, matching the Nothing default of the source string columns.
			_BRAG_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("BRAG_BEZEICHNUNG", BRAGTable.BEZEICHNUNGColumn, Nothing, Nothing)
			MyBase.Columns.Add(_BRAG_BEZEICHNUNGColumn)
			' Date columns pass New Date(), the default Date value (Date.MinValue), mirroring the
			' default the same column has in BRAGTable.
			_BRAG_DATUMÄN1Column = New ModelColumn(Of Date, Date)("BRAG_DATUMÄN1", BRAGTable.DATUMÄN1Column, Nothing, New Date())
			MyBase.Columns.Add(_BRAG_DATUMÄN1Column)
			_BRAG_DATUMÄN2Column = New ModelColumn(Of Date, Date)("BRAG_DATUMÄN2", BRAGTable.DATUMÄN2Column, Nothing, New Date())
			MyBase.Columns.Add(_BRAG_DATUMÄN2Column)
			_BRAG_DATUMÄN3Column = New ModelColumn(Of Date, Date)("BRAG_DATUMÄN3", BRAGTable.DATUMÄN3Column, Nothing, New Date())
			MyBase.Columns.Add(_BRAG_DATUMÄN3Column)
			_BRAG_DATUMZUColumn = New ModelColumn(Of Date, Date)("BRAG_DATUMZU", BRAGTable.DATUMZUColumn, Nothing, New Date())
			MyBase.Columns.Add(_BRAG_DATUMZUColumn)
			_BRAG_PKEYColumn = New ModelColumn(Of String, String)("BRAG_PKEY", BRAGTable.PKEYColumn, Nothing, Nothing)
			MyBase.Columns.Add(_BRAG_PKEYColumn)
			_BRAG_USERÄN1Column = New ModelColumn(Of String, String)("BRAG_USERÄN1", BRAGTable.USERÄN1Column, Nothing, Nothing)
			MyBase.Columns.Add(_BRAG_USERÄN1Column)
			_BRAG_USERÄN2Column = New ModelColumn(Of String, String)("BRAG_USERÄN2", BRAGTable.USERÄN2Column, Nothing, Nothing)
			MyBase.Columns.Add(_BRAG_USERÄN2Column)
			_BRAG_USERÄN3Column = New ModelColumn(Of String, String)("BRAG_USERÄN3", BRAGTable.USERÄN3Column, Nothing, Nothing)
			MyBase.Columns.Add(_BRAG_USERÄN3Column)
			_BRAG_USERZUColumn = New ModelColumn(Of String, String)("BRAG_USERZU", BRAGTable.USERZUColumn, Nothing, Nothing)
			MyBase.Columns.Add(_BRAG_USERZUColumn)

			' The WAESL columns are added after all BRAG columns, so the view's column list holds
			' the ten BRAG entries first, in the order above, and the five WAESL entries last.
			_WAESL_VALUEColumn = New ModelColumn(Of String, String)("WAESL_VALUE", WAESLTable.VALUEColumn, Nothing, Nothing)
			MyBase.Columns.Add(_WAESL_VALUEColumn)

			_WAESL_VALUEDBColumn = New ModelColumn(Of String, String)("WAESL_VALUEDB", WAESLTable.VALUEDBColumn, Nothing, Nothing)
			MyBase.Columns.Add(_WAESL_VALUEDBColumn)

			_WAESL_VALUEFICColumn = New ModelColumn(Of String, String)("WAESL_VALUEFIC", WAESLTable.VALUEFICColumn, Nothing, Nothing)
			MyBase.Columns.Add(_WAESL_VALUEFICColumn)

			_WAESL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WAESL_VALUEINFOCONDPARAM", WAESLTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			MyBase.Columns.Add(_WAESL_VALUEINFOCONDPARAMColumn)

			_WAESL_VALUEQMODEColumn = New ModelColumn(Of String, String)("WAESL_VALUEQMODE", WAESLTable.VALUEQMODEColumn, Nothing, Nothing)
			MyBase.Columns.Add(_WAESL_VALUEQMODEColumn)

		End Sub
		'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' BRAG_BEZEICHNUNG
		''' <summary>
		''' Mapped default Column for table 'BRAG' column 'BEZEICHNUNG' of type 'String'
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shadows ReadOnly Property BRAG_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
			Get
				' Each accessor only hands back the field filled in by CreateColumns. Shadows
				' hides any base member of the same name, so code that holds the view through a
				' base-class reference does not reach these properties.
				Return _BRAG_BEZEICHNUNGColumn
			End Get

		End Property
		'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' BRAG_DATUMÄN1
		''' <summary>
		''' Mapped default Column for table 'BRAG' column 'DATUMÄN1' of type 'Date'
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shadows ReadOnly Property BRAG_DATUMÄN1Column() As ModelColumn(Of Date, Date)
			Get
				Return _BRAG_DATUMÄN1Column
			End Get

		End Property
		'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' BRAG_DATUMÄN2
		''' <summary>
		''' Mapped default Column for table 'BRAG' column 'DATUMÄN2' of type 'Date'
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shadows ReadOnly Property BRAG_DATUMÄN2Column() As ModelColumn(Of Date, Date)
			Get
				Return _BRAG_DATUMÄN2Column
			End Get

		End Property
		'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' BRAG_DATUMÄN3
		''' <summary>
		''' Mapped default Column for table 'BRAG' column 'DATUMÄN3' of type 'Date'
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shadows ReadOnly Property BRAG_DATUMÄN3Column() As ModelColumn(Of Date, Date)
			Get
				Return _BRAG_DATUMÄN3Column
			End Get

		End Property
		'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' BRAG_DATUMZU
		''' <summary>
		''' Mapped default Column for table 'BRAG' column 'DATUMZU' of type 'Date'
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shadows ReadOnly Property BRAG_DATUMZUColumn() As ModelColumn(Of Date, Date)
			Get
				Return _BRAG_DATUMZUColumn
			End Get

		End Property
		'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' BRAG_PKEY
		''' <summary>
		''' Mapped default Column for table 'BRAG' column 'PKEY' of type 'String'
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shadows ReadOnly Property BRAG_PKEYColumn() As ModelColumn(Of String, String)
			Get
				Return _BRAG_PKEYColumn
			End Get

		End Property
		'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' BRAG_USERÄN1
		''' <summary>
		''' Mapped default Column for table 'BRAG' column 'USERÄN1' of type 'String'
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shadows ReadOnly Property BRAG_USERÄN1Column() As ModelColumn(Of String, String)
			Get
				Return _BRAG_USERÄN1Column
			End Get

		End Property
		'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' BRAG_USERÄN2
		''' <summary>
		''' Mapped default Column for table 'BRAG' column 'USERÄN2' of type 'String'
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shadows ReadOnly Property BRAG_USERÄN2Column() As ModelColumn(Of String, String)
			Get
				Return _BRAG_USERÄN2Column
			End Get

		End Property
		'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' BRAG_USERÄN3
		''' <summary>
		''' Mapped default Column for table 'BRAG' column 'USERÄN3' of type 'String'
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shadows ReadOnly Property BRAG_USERÄN3Column() As ModelColumn(Of String, String)
			Get
				Return _BRAG_USERÄN3Column
			End Get

		End Property
		'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' BRAG_USERZU
		''' <summary>
		''' Mapped default Column for table 'BRAG' column 'USERZU' of type 'String'
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shadows ReadOnly Property BRAG_USERZUColumn() As ModelColumn(Of String, String)
			Get
				Return _BRAG_USERZUColumn
			End Get

		End Property

		''' <summary>
		''' The WAESL accessors follow the same pattern and return the columns that CreateColumns
		''' built from WAESLTable.
		''' </summary>
		Public Shadows ReadOnly Property WAESL_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _WAESL_VALUEColumn
			End Get

		End Property

		Public Shadows ReadOnly Property WAESL_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _WAESL_VALUEDBColumn
			End Get

		End Property

		Public Shadows ReadOnly Property WAESL_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _WAESL_VALUEFICColumn
			End Get

		End Property

		Public Shadows ReadOnly Property WAESL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _WAESL_VALUEINFOCONDPARAMColumn
			End Get

		End Property

		Public Shadows ReadOnly Property WAESL_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _WAESL_VALUEQMODEColumn
			End Get

		End Property
		'Text+ NewRow ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' NewRow
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			' Wraps an inner row in a BRAGRowView. The DirectCast means only BRAGRow instances may
			' reach this method; any other row type throws InvalidCastException.
			Return New BRAGView.BRAGRowView(Me, DirectCast(innerRow, BRAGTable.BRAGRow))
		End Function
		'Text+ RowType ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' RowType
		Public Overrides ReadOnly Property RowType() As Type
			Get
				' Must stay in step with NewRow above: both name BRAGRowView as the row type of
				' this view.
				Return GetType(BRAGView.BRAGRowView)
			End Get
		End Property

		''' <summary>
		''' Main table of the BRAG record, reported as a context table. Its PKEY column is the
		''' parent key that the REFPKEY column of each child table refers to.
		''' </summary>
		Public Class BRAGTable
			'Text+ Class declaration ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelTable
			Inherits ObroFen.Data.Specialized.ModelTable

			'Text+ Member Variables ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' MemberVariables
			' ===========================================================================
			' Member variables of main table 'BRAG_' table
			' ===========================================================================
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' Column objects are created in the constructors and registered by AddColumns. The
			''' BRAGRow properties pass these same objects to Get and Set, so each must be the exact
			''' instance that was added.
			''' </summary>
			Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
			Public ReadOnly USERÄN1Column As ModelColumn(Of String)
			Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
			Public ReadOnly USERÄN2Column As ModelColumn(Of String)
			Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
			Public ReadOnly USERÄN3Column As ModelColumn(Of String)
			Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
			Public ReadOnly USERZUColumn As ModelColumn(Of String)
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)

			'Text+ Constructors ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' Constructors
			Protected Sub New()
				' Parameterless form, used by Clone in this file. It builds the same ten columns
				' but has no document, creates no child tables and defines no relations.
				MyBase.New("BRAG")

				' IsPKey marks PKEY as the key column. InitRow later writes the initial key into
				' PrimaryKeyColumn, which is expected to resolve to this flagged column.
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", New Date())
				USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
				DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", New Date())
				USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
				DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", New Date())
				USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
				DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", New Date())
				USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
				BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)

				' Columns are registered before InitClass runs, so InitClass sees the full column
				' set.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Document-bound form. Unlike the parameterless constructor, it also creates the four
			''' child tables and links each one to PKEY through a relation.
			''' </summary>
			Public Sub New(ByVal document As BRAGDocument)
				MyBase.New("BRAG", document)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", New Date())
				USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
				DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", New Date())
				USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
				DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", New Date())
				USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
				DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", New Date())
				USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
				BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)

				AddColumns()
				' Child tables must exist before the relations below, because each relation finds
				' the child's REFPKEY column by table name through Me.Column. Swapping these steps
				' would leave those lookups with no table to find.
				CreateChildTables()

				' Four relations, each from this table's PKEY to a child's REFPKEY. The relation
				' names given here, such as "BRAG_WAESL", are the ones the related-row summaries
				' in BRAGRow refer to.
				CreateRelation("BRAG_BRAGST01", Me.Columns.Column("PKEY"), Me.Column("BRAGST01", "REFPKEY"), True)
				CreateRelation("BRAG_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
				CreateRelation("BRAG_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
				CreateRelation("BRAG_WAESL", Me.Columns.Column("PKEY"), Me.Column("WAESL", "REFPKEY"), True)
				' InitClass comes last, so it runs only after columns, child tables and relations
				' are all in place.
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The clone starts from the parameterless constructor, so the instance handed to
				' InitClone has columns only: no document, no child tables and no relations.
				Return InitClone(New BRAGTable())
			End Function
			'Text+ Column adding method ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataAddColumnsMethod
			Protected Sub AddColumns()
				' Registration order sets the table's column order: PKEY first, then the DATUM and
				' USER pairs, and BEZEICHNUNG last.
				MyBase.Columns.Add(PKEYColumn)
				MyBase.Columns.Add(DATUMÄN1Column)
				MyBase.Columns.Add(USERÄN1Column)
				MyBase.Columns.Add(DATUMÄN2Column)
				MyBase.Columns.Add(USERÄN2Column)
				MyBase.Columns.Add(DATUMÄN3Column)
				MyBase.Columns.Add(USERÄN3Column)
				MyBase.Columns.Add(DATUMZUColumn)
				MyBase.Columns.Add(USERZUColumn)
				MyBase.Columns.Add(BEZEICHNUNGColumn)
			End Sub
			'Text+ child table creation ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataCreateChildTablesMethod
			Protected Overridable Sub CreateChildTables()

				' Each child table receives this table as its parent in its constructor, and the
				' locals are not read again. The relations and the row accessors later find these
				' tables by name, so registration has to happen through that parent argument. An
				' override of this Overridable method must still supply all four names, because
				' the constructor's relations ask for them.
				Dim bragSt01Child As New BRAGST01View.BRAGST01Table(Me)
				Dim aenidberChild As New BRAGView.USERDATAENIDBERTable(Me)
				Dim zuidberChild As New BRAGView.USERDATZUIDBERTable(Me)
				Dim waeslChild As New WAESLTable(Me)

			End Sub
			'Text+ CreateView ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' CreateView
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				' Both parameters are ignored. The returned view is built from this table alone,
				' and no parent row or relation is passed on.
				Return New BRAGView(Me)
			End Function
			'Text+ InitRow ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBModelRowInitRowMethod
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Main rows get the base table's initial key value rather than a generated one.
				' The detail tables below instead start each row with its RowIdentifier.
				result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
				Return result
			End Function
			'Text+ NewRow ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' NewRow
			Public Overrides Function NewRow() As ModelRowBase
				' New rows are typed BRAGRow and pass through InitRow before being returned. The
				' row is not added to the table here; adding it is left to the caller, as the
				' child accessors in BRAGRow do with AddRow.
				Return InitRow(New BRAGRow(Me))
			End Function
			'Text+ RowType ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' RowType
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BRAGRow)
				End Get
			End Property
			'Text+ TableKind ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' TableKind
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get

					' Reported as the context kind, while the three detail tables in this view
					' report Detail.
					Return enumTableKind.Context

				End Get
			End Property

			'Text+ RowClass ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' RowClass
			Public Class BRAGRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' A row is bound to its BRAGTable at construction. Every property casts the
				''' container back to BRAGTable to reach its column objects, so the row must belong
				''' to a BRAGTable.
				''' </summary>
				Public Sub New(ByVal table As BRAGTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						' Reads and writes go through the base Get and Set, keyed by the table's
						' column object, so values live in the row's storage and not in fields of
						' this class.
						Return Me.Get(Of String)(DirectCast(_container, BRAGTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, BRAGTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Date properties return a value type and cannot yield Nothing; the default
				''' declared for this column in the table is New Date().
				''' </summary>
				Public Property DATUMÄN1() As Date
					Get
						Return Me.Get(Of Date)(DirectCast(_container, BRAGTable).DATUMÄN1Column)
					End Get
					Set(value As Date)
						Me.Set(Of Date)(DirectCast(_container, BRAGTable).DATUMÄN1Column, value)
					End Set
				End Property

				Public Property USERÄN1() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, BRAGTable).USERÄN1Column)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, BRAGTable).USERÄN1Column, value)
					End Set
				End Property

				Public Property DATUMÄN2() As Date
					Get
						Return Me.Get(Of Date)(DirectCast(_container, BRAGTable).DATUMÄN2Column)
					End Get
					Set(value As Date)
						Me.Set(Of Date)(DirectCast(_container, BRAGTable).DATUMÄN2Column, value)
					End Set
				End Property

				Public Property USERÄN2() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, BRAGTable).USERÄN2Column)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, BRAGTable).USERÄN2Column, value)
					End Set
				End Property

				Public Property DATUMÄN3() As Date
					Get
						Return Me.Get(Of Date)(DirectCast(_container, BRAGTable).DATUMÄN3Column)
					End Get
					Set(value As Date)
						Me.Set(Of Date)(DirectCast(_container, BRAGTable).DATUMÄN3Column, value)
					End Set
				End Property

				Public Property USERÄN3() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, BRAGTable).USERÄN3Column)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, BRAGTable).USERÄN3Column, value)
					End Set
				End Property

				Public Property DATUMZU() As Date
					Get
						Return Me.Get(Of Date)(DirectCast(_container, BRAGTable).DATUMZUColumn)
					End Get
					Set(value As Date)
						Me.Set(Of Date)(DirectCast(_container, BRAGTable).DATUMZUColumn, value)
					End Set
				End Property

				Public Property USERZU() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, BRAGTable).USERZUColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, BRAGTable).USERZUColumn, value)
					End Set
				End Property

				Public Property BEZEICHNUNG() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, BRAGTable).BEZEICHNUNGColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, BRAGTable).BEZEICHNUNGColumn, value)
					End Set
				End Property

				'Text+ Indexer ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' Indexer
				'Text+ Indexer ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelRowIndexer
				Default Public ReadOnly Property BRAGST01_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As BRAGST01View.BRAGST01Table.BRAGST01Row
					Get
						' first try to find child row with given index
						Dim BRAGST01Table = DirectCast(GetSafeChildTableProperties("BRAGST01"), BRAGST01View.BRAGST01Table)
						Dim row As BRAGST01View.BRAGST01Table.BRAGST01Row
						' Child rows are found through the BRAGST01 table's index on REFPKEY,
						' using this row's PKEY as the key. rowIndex counts positions in this
						' result, not values of the IDX column.
						Dim rows = BRAGST01Table.IndexContainer.GetIndex(BRAGST01Table.REFPKEYColumn).Rows(PKEY)

						' distinguish between found row with necessary index and the intent to create a new row with specified index
						If rows.Count > rowIndex Then
							row = DirectCast(rows(rowIndex), BRAGST01View.BRAGST01Table.BRAGST01Row)
						ElseIf ensureRow Then
							' ensure that a child row with index rowIndex exists,
							' so create the necessary number of child rows
							Do
								' Worked example: with 2 existing child rows and rowIndex 4, the
								' loop runs three times, giving IDX 2, 3 and 4, and exits once the
								' count reaches 5; the row returned is the last one created, whose
								' IDX is 4. The loop relies on rows being the live index result
								' that grows with each AddRow; if the count did not rise, it would
								' never end.
								row = DirectCast(BRAGST01Table.NewRow(), BRAGST01View.BRAGST01Table.BRAGST01Row)

								' primary keys of child rows are always filled with a UID
								row.PKEY = Guid.NewGuid().ToString("N")
								' REFPKEY ties the new row to this parent, which is what places it
								' in the index result that the loop condition counts.
								row.REFPKEY = PKEY
								' IDX is taken from the count before the add, so new rows are
								' numbered consecutively after the existing ones.
								row.IDX = rows.Count
								BRAGST01Table.AddRow(row)
							Loop While rows.Count <= rowIndex
						Else
							' Without ensureRow, a missing position is not created, so callers
							' must handle Nothing.
							Return Nothing
						End If

						Return row
					End Get
				End Property

				Public ReadOnly Property BRAGST01_Rows() As IEnumerable(Of BRAGST01View.BRAGST01Table.BRAGST01Row)
					Get
						Dim BRAGST01Table = DirectCast(GetSafeChildTableProperties("BRAGST01"), BRAGST01View.BRAGST01Table)
						' Returns the same index result, typed as BRAGST01Row, and never creates
						' rows, so it yields nothing when this parent has no children.
						Return BRAGST01Table.IndexContainer.GetIndex(BRAGST01Table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BRAGST01View.BRAGST01Table.BRAGST01Row)()
					End Get
				End Property
				'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelRowRelatedRowPropertyInDetailTable
				''' <summary>
				''' Related Row in 'USERDATAENIDBER' table related to 'BRAG' by relation 'BRAG_USERDATAENIDBER'
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public ReadOnly Property USERDATAENIDBER_Row() As BRAGView.USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						' related pattern 'DetailWithDefaultValues'
						Dim USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), BRAGView.USERDATAENIDBERTable)
						' Looks up rows whose REFPKEY equals this row's PKEY. Reading this
						' property has a side effect: when nothing is found, a row is created and
						' added.
						Dim rows = USERDATAENIDBERTable.IndexContainer.GetIndex(USERDATAENIDBERTable.REFPKEYColumn).Rows(PKEY)

						' If several rows share the parent key, only the first is ever returned.
						If rows.Count <> 0 Then
							Return DirectCast(rows(0), BRAGView.USERDATAENIDBERTable.USERDATAENIDBERRow)
						End If

						' no row found, so create a new one and insert it into the child table
						Dim row = DirectCast(USERDATAENIDBERTable.NewRow(), BRAGView.USERDATAENIDBERTable.USERDATAENIDBERRow)

						' primary keys of child rows are always filled with a UID
						row.PKEY = Guid.NewGuid().ToString("N")
						' The new row is attached to this parent through REFPKEY. Its key is a new
						' GUID string, replacing the RowIdentifier that InitRow had put there.
						row.REFPKEY = PKEY

						' Once the row is added, the index finds it, so the next read returns it
						' instead of creating another.
						USERDATAENIDBERTable.AddRow(row)

						Return row
					End Get
				End Property

				''' <summary>
				''' Related Column VALUEDB in 'USERDATAENIDBER' related to 'BRAG' by relation 'BRAG_USERDATAENIDBER'
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public Property LastModifiedBy() As String
					Get
						' Reading goes through USERDATAENIDBER_Row, so even a plain get creates
						' the detail row when it is missing.
						Return USERDATAENIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						' The detail row is fetched once and reused for the comparison and both
						' writes. On a first assignment this is also the call that creates it.
						Dim row As BRAGView.USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
						' Both columns are written only when Compare.String reports a difference
						' from VALUEDB. For example, with VALUEDB "a", setting "b" writes "b" to
						' both VALUEDB and VALUE. Setting "a" again writes nothing, which leaves
						' VALUE as it was even if it had been changed on its own.
						If Not Compare.String(row.VALUEDB, value) Then
							row.VALUEDB = value
							row.VALUE = value

						End If
					End Set
				End Property

				''' <summary>
				''' Related Column VALUE in 'USERDATAENIDBER' related to 'BRAG' by relation 'BRAG_USERDATAENIDBER'
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public ReadOnly Property LastModifiedBy_DESC() As String
					Get
						' Returns VALUE, which the setter above keeps equal to VALUEDB; any other
						' writer of VALUE can make the two differ.
						Return USERDATAENIDBER_Row.VALUE
					End Get

				End Property

				''' <summary>
				''' Related Row in 'USERDATZUIDBER' table related to 'BRAG' by relation 'BRAG_USERDATZUIDBER'
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public ReadOnly Property USERDATZUIDBER_Row() As BRAGView.USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						' related pattern 'DetailWithDefaultValues'
						Dim USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), BRAGView.USERDATZUIDBERTable)
						' Same get-or-create pattern as USERDATAENIDBER_Row, applied to the
						' USERDATZUIDBER child table found by name.
						Dim rows = USERDATZUIDBERTable.IndexContainer.GetIndex(USERDATZUIDBERTable.REFPKEYColumn).Rows(PKEY)

						' Only the first matching row is returned; further rows under the same
						' parent key are ignored.
						If rows.Count <> 0 Then
							Return DirectCast(rows(0), BRAGView.USERDATZUIDBERTable.USERDATZUIDBERRow)
						End If

						' no row found, so create a new one and insert it into the child table
						Dim row = DirectCast(USERDATZUIDBERTable.NewRow(), BRAGView.USERDATZUIDBERTable.USERDATZUIDBERRow)

						' primary keys of child rows are always filled with a UID
						row.PKEY = Guid.NewGuid().ToString("N")
						' A created row gets a new GUID key and this row's PKEY as REFPKEY before
						' it is added.
						row.REFPKEY = PKEY

						' After the add, later reads find this row through the REFPKEY index
						' rather than creating another.
						USERDATZUIDBERTable.AddRow(row)

						Return row
					End Get
				End Property

				''' <summary>
				''' Related Column VALUEDB in 'USERDATZUIDBER' related to 'BRAG' by relation 'BRAG_USERDATZUIDBER'
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public Property Author() As String
					Get
						' The getter creates the USERDATZUIDBER row when none exists yet, so
						' reading Author can add a row to the child table.
						Return USERDATZUIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row As BRAGView.USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
						' Same rule as LastModifiedBy: VALUEDB and VALUE are both overwritten only
						' when the new value differs from VALUEDB.
						If Not Compare.String(row.VALUEDB, value) Then
							row.VALUEDB = value
							row.VALUE = value

						End If
					End Set
				End Property

				''' <summary>
				''' Related Column VALUE in 'USERDATZUIDBER' related to 'BRAG' by relation 'BRAG_USERDATZUIDBER'
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public ReadOnly Property Author_DESC() As String
					Get
						' Reads VALUE of the same detail row that Author writes. The two match
						' unless VALUE was changed elsewhere.
						Return USERDATZUIDBER_Row.VALUE
					End Get

				End Property

				''' <summary>
				''' Related Row in 'WAESL' table related to 'BRAG' by relation 'BRAG_WAESL'
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public ReadOnly Property WAESL_Row() As BRAGView.WAESLTable.WAESLRow
					Get
						' related pattern 'DetailWithDefaultValues'
						Dim WAESLTable = DirectCast(GetSafeChildTableProperties("WAESL"), BRAGView.WAESLTable)
						' WAESL lookup with the same pattern: the first matching row, or a new row
						' added with a GUID key and with REFPKEY set to this row's PKEY.
						Dim rows = WAESLTable.IndexContainer.GetIndex(WAESLTable.REFPKEYColumn).Rows(PKEY)

						If rows.Count <> 0 Then
							Return DirectCast(rows(0), BRAGView.WAESLTable.WAESLRow)
						End If

						' no row found, so create a new one and insert it into the child table
						Dim row = DirectCast(WAESLTable.NewRow(), BRAGView.WAESLTable.WAESLRow)

						' primary keys of child rows are always filled with a UID
						row.PKEY = Guid.NewGuid().ToString("N")
						' REFPKEY links the created WAESL row to this BRAG row, matching the
						' BRAG_WAESL relation defined in the table constructor.
						row.REFPKEY = PKEY

						' Adding the row here means that merely reading WAESL or WAESL_DESC adds
						' one WAESL row for any parent that has none.
						WAESLTable.AddRow(row)

						Return row
					End Get
				End Property

				''' <summary>
				''' Related Column VALUEDB in 'WAESL' related to 'BRAG' by relation 'BRAG_WAESL'
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public Property WAESL() As String
					Get
						' Returns VALUEDB; BRAGRowView exposes the same column as WAESL_VALUEDB
						' with the display name "WAESL".
						Return WAESL_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row As BRAGView.WAESLTable.WAESLRow = WAESL_Row
						' Writes VALUEDB and VALUE together, and only when the value differs from
						' VALUEDB; an unchanged value leaves the row untouched.
						If Not Compare.String(row.VALUEDB, value) Then
							row.VALUEDB = value
							row.VALUE = value

						End If
					End Set
				End Property

				''' <summary>
				''' Related Column VALUE in 'WAESL' related to 'BRAG' by relation 'BRAG_WAESL'
				''' </summary>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Public ReadOnly Property WAESL_DESC() As String
					Get
						' Reads VALUE, which BRAGRowView exposes as WAESL_VALUE with the display
						' name "WAESL_DESC".
						Return WAESL_Row.VALUE
					End Get

				End Property
			End Class
		End Class

		'Text+ DetailClass ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataDetailClass
		Public Class USERDATAENIDBERTable
			'Text+ Class declaration ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelTable
			Inherits ObroFen.Data.Specialized.ModelTable

			'Text+ Member Variables ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' MemberVariables
			' ===========================================================================
			' Member variables of table 'USERDATAENIDBER' in MandantenDatenbank for class BRAG_
			' ===========================================================================
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' Thirteen columns: PKEY, REFPKEY pointing to the BRAG parent, IDX, then the ID group
			''' and the VALUE group. Of the value columns, BRAGRow reads and writes only VALUE and
			''' VALUEDB.
			''' </summary>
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

			'Text+ Constructors ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' Constructors
			Protected Sub New()
				' Parameterless form used by Clone: the same columns, but no parent table.
				MyBase.New("USERDATAENIDBER")

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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

			''' <summary>
			''' Parent-bound form, called from BRAGTable.CreateChildTables. The parent goes to the
			''' base constructor, and "USERDATAENIDBER" is the name the parent later uses to find
			''' this table.
			''' </summary>
			Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.P6.BRAG.BRAGView.BRAGTable)
				MyBase.New("USERDATAENIDBER", parentTable)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The clone starts from the parameterless constructor, so the instance passed to
				' InitClone has no parent table.
				Return InitClone(New USERDATAENIDBERTable())
			End Function
			'Text+ Column adding method ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataAddColumnsMethod
			Protected Sub AddColumns()
				' Registration order sets the table's column order, with PKEY and REFPKEY first.
				MyBase.Columns.Add(PKEYColumn)
				MyBase.Columns.Add(REFPKEYColumn)
				MyBase.Columns.Add(IDXColumn)
				MyBase.Columns.Add(IDColumn)
				MyBase.Columns.Add(IDFICColumn)
				MyBase.Columns.Add(IDQMODEColumn)
				MyBase.Columns.Add(IDINFOCONDPARAMColumn)
				MyBase.Columns.Add(IDDBColumn)
				MyBase.Columns.Add(VALUEColumn)
				MyBase.Columns.Add(VALUEFICColumn)
				MyBase.Columns.Add(VALUEQMODEColumn)
				MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
				MyBase.Columns.Add(VALUEDBColumn)
			End Sub
			'Text+ InitRow ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBModelRowInitRowMethod
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' New detail rows start with their RowIdentifier as key. Rows created through
				' BRAGRow's accessors then get that key overwritten with a GUID string.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			'Text+ NewRow ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' NewRow
			Public Overrides Function NewRow() As ModelRowBase
				' NewRow does not add the row. In this file the caller sets PKEY and REFPKEY and
				' then calls AddRow.
				Return InitRow(New USERDATAENIDBERRow(Me))
			End Function
			'Text+ RowType ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' RowType
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property
			'Text+ TableKind ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' TableKind
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get

					' Reported as Detail, in contrast to the context kind of BRAGTable.
					Return enumTableKind.Detail

				End Get
			End Property

			'Text+ DetailRowClass ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' DetailRowClass
			Public Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' The row is bound to its USERDATAENIDBERTable; each property casts the container
				''' back to that type, so the row must belong to such a table.
				''' </summary>
				Public Sub New(ByVal table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX() As Integer
					Get
						' IDX has a column default of 0. The single-row accessors in BRAGRow never
						' set it, so rows they create are left with that default.
						Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property ID() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property IDFIC() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property IDDB() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
					End Set
				End Property

				Public Property VALUE() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

				'Text+ Related Row Property ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' RelatedRowProperty


			End Class
		End Class

		'Text+ DetailClass ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataDetailClass
		Public Class USERDATZUIDBERTable
			'Text+ Class declaration ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelTable
			Inherits ObroFen.Data.Specialized.ModelTable

			'Text+ Member Variables ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' MemberVariables
			' ===========================================================================
			' Member variables of table 'USERDATZUIDBER' in MandantenDatenbank for class BRAG_
			' ===========================================================================
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' Same thirteen-column layout as USERDATAENIDBERTable; BRAGRow.Author writes its
			''' VALUEDB and VALUE columns.
			''' </summary>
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

			'Text+ Constructors ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' Constructors
			Protected Sub New()
				' Parameterless form used by Clone, without a parent table.
				MyBase.New("USERDATZUIDBER")

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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

			''' <summary>
			''' Registered under the name "USERDATZUIDBER", which both the BRAG_USERDATZUIDBER
			''' relation and BRAGRow.USERDATZUIDBER_Row use to find this table.
			''' </summary>
			Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.P6.BRAG.BRAGView.BRAGTable)
				MyBase.New("USERDATZUIDBER", parentTable)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The clone is built without a parent, like the other tables' clones.
				Return InitClone(New USERDATZUIDBERTable())
			End Function
			'Text+ Column adding method ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataAddColumnsMethod
			Protected Sub AddColumns()
				MyBase.Columns.Add(PKEYColumn)
				MyBase.Columns.Add(REFPKEYColumn)
				MyBase.Columns.Add(IDXColumn)
				MyBase.Columns.Add(IDColumn)
				MyBase.Columns.Add(IDFICColumn)
				MyBase.Columns.Add(IDQMODEColumn)
				MyBase.Columns.Add(IDINFOCONDPARAMColumn)
				MyBase.Columns.Add(IDDBColumn)
				MyBase.Columns.Add(VALUEColumn)
				MyBase.Columns.Add(VALUEFICColumn)
				MyBase.Columns.Add(VALUEQMODEColumn)
				MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
				MyBase.Columns.Add(VALUEDBColumn)
			End Sub
			'Text+ InitRow ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBModelRowInitRowMethod
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' The key starts as RowIdentifier; BRAGRow.USERDATZUIDBER_Row replaces it with a
				' GUID string when it creates the row.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			'Text+ NewRow ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' NewRow
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERDATZUIDBERRow(Me))
			End Function
			'Text+ RowType ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' RowType
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property
			'Text+ TableKind ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' TableKind
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get

					' Detail kind, as for the other two detail tables.
					Return enumTableKind.Detail

				End Get
			End Property

			'Text+ DetailRowClass ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' DetailRowClass
			Public Class USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' The row is bound to its USERDATZUIDBERTable at construction.
				''' </summary>
				Public Sub New(ByVal table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						' Every property reaches its column object through a cast of the container
						' to USERDATZUIDBERTable.
						Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX() As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property ID() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property IDFIC() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property IDDB() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
					End Set
				End Property

				Public Property VALUE() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

				'Text+ Related Row Property ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' RelatedRowProperty


			End Class
		End Class

		'Text+ DetailClass ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataDetailClass
		Public Class WAESLTable
			'Text+ Class declaration ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelTable
			Inherits ObroFen.Data.Specialized.ModelTable

			'Text+ Member Variables ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' MemberVariables
			' ===========================================================================
			' Member variables of table 'WAESL' in MandantenDatenbank for class BRAG_
			' ===========================================================================
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' WAESL has no ID group: PKEY, REFPKEY, IDX and five VALUE columns, eight in all. The
			''' five VALUE columns are the ones BRAGView projects.
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

			'Text+ Constructors ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' Constructors
			Protected Sub New()
				' Parameterless form used by Clone; it creates the eight columns but has no
				' parent.
				MyBase.New("WAESL")

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Registered as "WAESL" under the BRAG parent. BRAGView.CreateColumns and
			''' BRAGRow.WAESL_Row both look this table up by that name.
			''' </summary>
			Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.P6.BRAG.BRAGView.BRAGTable)
				MyBase.New("WAESL", parentTable)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The clone is built without a parent table before InitClone receives it.
				Return InitClone(New WAESLTable())
			End Function
			'Text+ Column adding method ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataAddColumnsMethod
			Protected Sub AddColumns()
				' The column order set here is PKEY, REFPKEY, IDX, then the VALUE columns.
				MyBase.Columns.Add(PKEYColumn)
				MyBase.Columns.Add(REFPKEYColumn)
				MyBase.Columns.Add(IDXColumn)
				MyBase.Columns.Add(VALUEColumn)
				MyBase.Columns.Add(VALUEFICColumn)
				MyBase.Columns.Add(VALUEQMODEColumn)
				MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
				MyBase.Columns.Add(VALUEDBColumn)
			End Sub
			'Text+ InitRow ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBModelRowInitRowMethod
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' New rows start keyed by RowIdentifier; BRAGRow.WAESL_Row overwrites the key with
				' a GUID string for rows it creates.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			'Text+ NewRow ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' NewRow
			Public Overrides Function NewRow() As ModelRowBase
				' Returns an initialised row that is not yet added to the table.
				Return InitRow(New WAESLRow(Me))
			End Function
			'Text+ RowType ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' RowType
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(WAESLRow)
				End Get
			End Property
			'Text+ TableKind ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' TableKind
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get

					' Detail kind, matching the other two detail tables.
					Return enumTableKind.Detail

				End Get
			End Property

			'Text+ DetailRowClass ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' DetailRowClass
			Public Class WAESLRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' The row is bound to its WAESLTable; its properties cast the container to
				''' WAESLTable.
				''' </summary>
				Public Sub New(ByVal table As WAESLTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						' Get and Set use the column objects of the owning WAESLTable as keys.
						Return Me.Get(Of String)(DirectCast(_container, WAESLTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, WAESLTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, WAESLTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, WAESLTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX() As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(_container, WAESLTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(_container, WAESLTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, WAESLTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, WAESLTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, WAESLTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, WAESLTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, WAESLTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, WAESLTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, WAESLTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, WAESLTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB is the column that the BRAGRow.WAESL setter compares against before
				''' writing both it and VALUE.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, WAESLTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, WAESLTable).VALUEDBColumn, value)
					End Set
				End Property

				'Text+ Related Row Property ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' RelatedRowProperty


			End Class
		End Class

		Partial Public Class BRAGRowView
			Inherits ObroFen.Data.ModelRowView

			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("BEZEICHNUNG")>
			Public Property BRAG_BEZEICHNUNG() As String
				Get
					' Values flow through BRAGView's own view columns rather than the table
					' columns, so the container must be a BRAGView. DisplayName drops the BRAG_
					' prefix for display.
					Return Me.Get(Of String)(DirectCast(_container, BRAGView).BRAG_BEZEICHNUNGColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BRAGView).BRAG_BEZEICHNUNGColumn, value)
				End Set
			End Property
			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("DATUMÄN1")>
			Public Property BRAG_DATUMÄN1() As Date
				Get
					' Date-typed like the table column; the view column was built with New Date()
					' as its default.
					Return Me.Get(Of Date)(DirectCast(_container, BRAGView).BRAG_DATUMÄN1Column)
				End Get
				Set(value As Date)
					Me.Set(Of Date)(DirectCast(_container, BRAGView).BRAG_DATUMÄN1Column, value)
				End Set
			End Property
			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("DATUMÄN2")>
			Public Property BRAG_DATUMÄN2() As Date
				Get
					Return Me.Get(Of Date)(DirectCast(_container, BRAGView).BRAG_DATUMÄN2Column)
				End Get
				Set(value As Date)
					Me.Set(Of Date)(DirectCast(_container, BRAGView).BRAG_DATUMÄN2Column, value)
				End Set
			End Property
			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("DATUMÄN3")>
			Public Property BRAG_DATUMÄN3() As Date
				Get
					Return Me.Get(Of Date)(DirectCast(_container, BRAGView).BRAG_DATUMÄN3Column)
				End Get
				Set(value As Date)
					Me.Set(Of Date)(DirectCast(_container, BRAGView).BRAG_DATUMÄN3Column, value)
				End Set
			End Property
			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("DATUMZU")>
			Public Property BRAG_DATUMZU() As Date
				Get
					Return Me.Get(Of Date)(DirectCast(_container, BRAGView).BRAG_DATUMZUColumn)
				End Get
				Set(value As Date)
					Me.Set(Of Date)(DirectCast(_container, BRAGView).BRAG_DATUMZUColumn, value)
				End Set
			End Property
			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("PKEY")>
			Public Property BRAG_PKEY() As String
				Get
					' This setter changes only the view's PKEY value; it does not itself touch the
					' REFPKEY values of existing child rows that point to the old key.
					Return Me.Get(Of String)(DirectCast(_container, BRAGView).BRAG_PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BRAGView).BRAG_PKEYColumn, value)
				End Set
			End Property
			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("USERÄN1")>
			Public Property BRAG_USERÄN1() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BRAGView).BRAG_USERÄN1Column)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BRAGView).BRAG_USERÄN1Column, value)
				End Set
			End Property
			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("USERÄN2")>
			Public Property BRAG_USERÄN2() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BRAGView).BRAG_USERÄN2Column)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BRAGView).BRAG_USERÄN2Column, value)
				End Set
			End Property
			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("USERÄN3")>
			Public Property BRAG_USERÄN3() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BRAGView).BRAG_USERÄN3Column)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BRAGView).BRAG_USERÄN3Column, value)
				End Set
			End Property
			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("USERZU")>
			Public Property BRAG_USERZU() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BRAGView).BRAG_USERZUColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BRAGView).BRAG_USERZUColumn, value)
				End Set
			End Property
			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("WAESL_DESC")>
			Public Property WAESL_VALUE() As String
				Get
					' Display names follow BRAGRow's naming rather than the column names.
					' WAESL_VALUE is shown as "WAESL_DESC" and WAESL_VALUEDB as "WAESL", matching
					' BRAGRow.WAESL_DESC (which reads VALUE) and BRAGRow.WAESL (which reads
					' VALUEDB).
					Return Me.Get(Of String)(DirectCast(_container, BRAGView).WAESL_VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BRAGView).WAESL_VALUEColumn, value)
				End Set
			End Property
			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("WAESL")>
			Public Property WAESL_VALUEDB() As String
				Get
					' Unlike BRAGRow.WAESL, this setter writes only the VALUEDB view column and
					' does not update VALUE alongside it.
					Return Me.Get(Of String)(DirectCast(_container, BRAGView).WAESL_VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BRAGView).WAESL_VALUEDBColumn, value)
				End Set
			End Property
			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("WAESL_VALUEFIC")>
			Public Property WAESL_VALUEFIC() As String
				Get
					' The remaining WAESL columns keep their full prefixed names as display names.
					Return Me.Get(Of String)(DirectCast(_container, BRAGView).WAESL_VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BRAGView).WAESL_VALUEFICColumn, value)
				End Set
			End Property
			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("WAESL_VALUEINFOCONDPARAM")>
			Public Property WAESL_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BRAGView).WAESL_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BRAGView).WAESL_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			'Text+ Accessor ' Doc2DataT4.tt, 6.3.0.0, 2024-08-04 13:53:07 ' T4VBDoc2DataModelViewProperty
			<System.ComponentModel.DisplayName("WAESL_VALUEQMODE")>
			Public Property WAESL_VALUEQMODE() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BRAGView).WAESL_VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BRAGView).WAESL_VALUEQMODEColumn, value)
				End Set
			End Property
		End Class

	End Class

End Namespace ' PO7DataClassLibrary.BaseTypes.P6.BRAG
