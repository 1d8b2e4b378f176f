Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.BWAV
	Partial Public Class BWAVView
		Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"
		''' <summary>
		''' Each call builds a new BWAVTable with its own child tables and relations.
		''' </summary>
		Public Sub New(document As BWAVDocument)
			' Delegating to the table overload means both constructors reach MyBase.New the same
			' way. They differ only in where the BWAVTable comes from: here it is built on the
			' spot from the document.
			Me.New(New BWAVTable(document))
		End Sub

		''' <summary>
		''' Wraps an existing table without copying it, so several views can sit over one BWAVTable.
		''' BWAVTable.CreateView uses this overload with Me.
		''' </summary>
		Public Sub New(mt As BWAVTable)
			' Every constructor of this view passes the same "BWAV" literal, so the view's name
			' does not depend on which overload built it.
			MyBase.New("BWAV", mt)
		End Sub

		''' <summary>
		''' For a view under a parent row, reached through the given relation.
		''' </summary>
		Public Sub New(parentRow As BWAVRowView, relation As ModelRelation)
			' The parent row view and relation go to the base class unchanged. The view does not
			' check here that the relation belongs to that row.
			MyBase.New("BWAV", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the BWAVRowView overload, but starting from a raw BWAVRow instead of its row
		''' view.
		''' </summary>
		Public Sub New(parentRow As BWAVTable.BWAVRow, relation As ModelRelation)
			MyBase.New("BWAV", parentRow, relation)
		End Sub
#End Region

		''' <summary>
		''' Builds one view column per flattened source column. Each view column pairs a name
		''' prefixed with its source table name with the table column it reads. The order of the
		''' Columns.Add calls is the order of the view's Columns list.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' Tables are looked up by name, so "BWAV" and "FORMBRIEF" must match the names passed
			' to the table constructors. Only the main table and FORMBRIEF are flattened into this
			' view. The two lists and the two user tables get no view columns.
			Dim tMain0 = CType(_tables.Value("BWAV"), BWAVTable)
			' CType throws InvalidCastException if the table registered under "FORMBRIEF" is not a
			' FORMBRIEFTable, and likewise for "BWAV" above.
			Dim tFORMBRIEF1 = CType(_tables.Value("FORMBRIEF"), FORMBRIEFTable)
			' Main columns are added in alphabetical order of their names, not in
			' BWAVTable.AddColumns order. The FORMBRIEF group follows, also alphabetical. So the
			' list holds ten main columns, then five FORMBRIEF columns.
			_BWAV_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("BWAV_BEZEICHNUNG", tMain0.BEZEICHNUNGColumn, Nothing, Nothing)
			' The column is stored in its backing field before it is added. The public property
			' therefore returns the same instance the Columns list holds.
			Columns.Add(_BWAV_BEZEICHNUNGColumn)
			' Date columns use ModelColumn(Of DateTime, DateTime) to match the DateTime source
			' columns. The BWAVRowView properties read them back as DateTime.
			_BWAV_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("BWAV_DATUMÄN1", tMain0.DATUMÄN1Column, Nothing, Nothing)
			Columns.Add(_BWAV_DATUMÄN1Column)
			_BWAV_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("BWAV_DATUMÄN2", tMain0.DATUMÄN2Column, Nothing, Nothing)
			Columns.Add(_BWAV_DATUMÄN2Column)
			_BWAV_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("BWAV_DATUMÄN3", tMain0.DATUMÄN3Column, Nothing, Nothing)
			Columns.Add(_BWAV_DATUMÄN3Column)
			_BWAV_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("BWAV_DATUMZU", tMain0.DATUMZUColumn, Nothing, Nothing)
			Columns.Add(_BWAV_DATUMZUColumn)
			' The main key is exposed like any other column, and BWAVRowView.BWAV_PKEY has a
			' setter. The BWAVRow child accessors match REFPKEY against this value, so writing it
			' changes which child rows they find.
			_BWAV_PKEYColumn = New ModelColumn(Of String, String)("BWAV_PKEY", tMain0.PKEYColumn, Nothing, Nothing)
			Columns.Add(_BWAV_PKEYColumn)
			_BWAV_USERÄN1Column = New ModelColumn(Of String, String)("BWAV_USERÄN1", tMain0.USERÄN1Column, Nothing, Nothing)
			Columns.Add(_BWAV_USERÄN1Column)
			_BWAV_USERÄN2Column = New ModelColumn(Of String, String)("BWAV_USERÄN2", tMain0.USERÄN2Column, Nothing, Nothing)
			Columns.Add(_BWAV_USERÄN2Column)
			_BWAV_USERÄN3Column = New ModelColumn(Of String, String)("BWAV_USERÄN3", tMain0.USERÄN3Column, Nothing, Nothing)
			Columns.Add(_BWAV_USERÄN3Column)
			_BWAV_USERZUColumn = New ModelColumn(Of String, String)("BWAV_USERZU", tMain0.USERZUColumn, Nothing, Nothing)
			Columns.Add(_BWAV_USERZUColumn)
			' From here the source is the FORMBRIEF child table. Only its five value columns are
			' flattened: its PKEY, REFPKEY and IDX get no view column.
			_FORMBRIEF_VALUEColumn = New ModelColumn(Of String, String)("FORMBRIEF_VALUE", tFORMBRIEF1.VALUEColumn, Nothing, Nothing)
			Columns.Add(_FORMBRIEF_VALUEColumn)
			' VALUEDB is the column that the BWAVRow property FORMBRIEF reads and writes.
			_FORMBRIEF_VALUEDBColumn = New ModelColumn(Of String, String)("FORMBRIEF_VALUEDB", tFORMBRIEF1.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_FORMBRIEF_VALUEDBColumn)
			_FORMBRIEF_VALUEFICColumn = New ModelColumn(Of String, String)("FORMBRIEF_VALUEFIC", tFORMBRIEF1.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_FORMBRIEF_VALUEFICColumn)
			_FORMBRIEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FORMBRIEF_VALUEINFOCONDPARAM", tFORMBRIEF1.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_FORMBRIEF_VALUEINFOCONDPARAMColumn)
			' This is the last column added. A new view column must also get a backing field and
			' property below, or BWAVRowView cannot reach it by name.
			_FORMBRIEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("FORMBRIEF_VALUEQMODE", tFORMBRIEF1.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_FORMBRIEF_VALUEQMODEColumn)
		End Sub
		''' <summary>
		''' The backing fields are assigned only in CreateColumns. They stay Nothing until it runs,
		''' and the read-only properties return them as they are.
		''' </summary>
		Protected _BWAV_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Read-only, so callers cannot swap the column instance that the Columns list and
		''' BWAVRowView share.
		''' </summary>
		Public ReadOnly Property BWAV_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
			Get
				Return _BWAV_BEZEICHNUNGColumn
			End Get
		End Property
		''' <summary>
		''' DateTime pair, same pattern as the string columns. BWAVRowView.BWAV_DATUMÄN1 reads and
		''' writes through this column.
		''' </summary>
		Protected _BWAV_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
		Public ReadOnly Property BWAV_DATUMÄN1Column() As ModelColumn(Of DateTime, DateTime)
			Get
				Return _BWAV_DATUMÄN1Column
			End Get
		End Property
		Protected _BWAV_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
		Public ReadOnly Property BWAV_DATUMÄN2Column() As ModelColumn(Of DateTime, DateTime)
			Get
				Return _BWAV_DATUMÄN2Column
			End Get
		End Property
		Protected _BWAV_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
		Public ReadOnly Property BWAV_DATUMÄN3Column() As ModelColumn(Of DateTime, DateTime)
			Get
				Return _BWAV_DATUMÄN3Column
			End Get
		End Property
		Protected _BWAV_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
		Public ReadOnly Property BWAV_DATUMZUColumn() As ModelColumn(Of DateTime, DateTime)
			Get
				Return _BWAV_DATUMZUColumn
			End Get
		End Property
		''' <summary>
		''' Backs the view column over the main table's key column, PKEY.
		''' </summary>
		Protected _BWAV_PKEYColumn As ModelColumn(Of String, String)
		Public ReadOnly Property BWAV_PKEYColumn() As ModelColumn(Of String, String)
			Get
				Return _BWAV_PKEYColumn
			End Get
		End Property
		Protected _BWAV_USERÄN1Column As ModelColumn(Of String, String)
		Public ReadOnly Property BWAV_USERÄN1Column() As ModelColumn(Of String, String)
			Get
				Return _BWAV_USERÄN1Column
			End Get
		End Property
		Protected _BWAV_USERÄN2Column As ModelColumn(Of String, String)
		Public ReadOnly Property BWAV_USERÄN2Column() As ModelColumn(Of String, String)
			Get
				Return _BWAV_USERÄN2Column
			End Get
		End Property
		Protected _BWAV_USERÄN3Column As ModelColumn(Of String, String)
		Public ReadOnly Property BWAV_USERÄN3Column() As ModelColumn(Of String, String)
			Get
				Return _BWAV_USERÄN3Column
			End Get
		End Property
		Protected _BWAV_USERZUColumn As ModelColumn(Of String, String)
		Public ReadOnly Property BWAV_USERZUColumn() As ModelColumn(Of String, String)
			Get
				Return _BWAV_USERZUColumn
			End Get
		End Property
		''' <summary>
		''' Backs the view column over FORMBRIEF's VALUE, which BWAVRowView shows under the display
		''' name FORMBRIEF_DESC.
		''' </summary>
		Protected _FORMBRIEF_VALUEColumn As ModelColumn(Of String, String)
		Public ReadOnly Property FORMBRIEF_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _FORMBRIEF_VALUEColumn
			End Get
		End Property
		''' <summary>
		''' Backs the view column over FORMBRIEF's VALUEDB, which BWAVRowView shows under the
		''' display name FORMBRIEF.
		''' </summary>
		Protected _FORMBRIEF_VALUEDBColumn As ModelColumn(Of String, String)
		Public ReadOnly Property FORMBRIEF_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _FORMBRIEF_VALUEDBColumn
			End Get
		End Property
		Protected _FORMBRIEF_VALUEFICColumn As ModelColumn(Of String, String)
		Public ReadOnly Property FORMBRIEF_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _FORMBRIEF_VALUEFICColumn
			End Get
		End Property
		Protected _FORMBRIEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Public ReadOnly Property FORMBRIEF_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _FORMBRIEF_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Protected _FORMBRIEF_VALUEQMODEColumn As ModelColumn(Of String, String)
		Public ReadOnly Property FORMBRIEF_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _FORMBRIEF_VALUEQMODEColumn
			End Get
		End Property

		''' <summary>
		''' CType throws InvalidCastException if innerRow is not a BWAVRow.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			' Passes Me together with the cast inner row. BWAVRowView later DirectCasts its
			' _container to BWAVView, so row views for this view are created only here.
			Return New BWAVRowView(Me, CType(innerRow, BWAVTable.BWAVRow))
		End Function

		''' <summary>
		''' Matches the type NewRow creates, so code that reads RowType sees BWAVRowView for every
		''' row of this view.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(BWAVRowView)
			End Get
		End Property

#Region "Inner Table class"
		''' <summary>
		''' The main table holds ten columns keyed by PKEY. When built from a document it also
		''' creates five child tables, each linked to it by PKEY to REFPKEY. Its rows are BWAVRow,
		''' which reach those children through the REFPKEY index of each child table.
		''' </summary>
		Public Class BWAVTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructors"
			''' <summary>
			''' Used here only by Clone. It creates no document link, no child tables and no
			''' relations.
			''' </summary>
			Protected Sub New()
				' No document is passed to the base class, unlike the public constructor.
				MyBase.New("BWAV")
				' Columns are added before InitClass in both constructors.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Order matters. Columns come first so Columns.Column("PKEY") finds PKEY. Child tables
			''' come next so Column(name, "REFPKEY") can resolve them. Relations follow, then
			''' InitClass.
			''' </summary>
			Public Sub New(document As BWAVDocument)
				' The table name "BWAV" is the one the view's CreateColumns looks up.
				MyBase.New("BWAV", document)
				AddColumns()
				CreateChildTables()
				' Each relation links this table's PKEY to the child's REFPKEY. The child names
				' here must match the names the child tables pass to MyBase.New and the names used
				' with GetSafeChildTableProperties.
				CreateRelation("BWAV_RT_SKTLIMITZUOKTONRBER", Columns.Column("PKEY"), Column("RT_SKTLIMITZUOKTONRBER", "REFPKEY"), True)
				' Same PKEY-to-REFPKEY pairing as the first list. One main row can have many rows
				' in each list, read by position through BWAVRow's indexed properties.
				CreateRelation("BWAV_RT_SKTLIOHNEZUOKTONRBER", Columns.Column("PKEY"), Column("RT_SKTLIOHNEZUOKTONRBER", "REFPKEY"), True)
				' FORMBRIEF is the one child whose columns CreateColumns flattens into the view.
				CreateRelation("BWAV_FORMBRIEF", Columns.Column("PKEY"), Column("FORMBRIEF", "REFPKEY"), True)
				' This relation and the next link the two user tables that back LastModifiedBy and
				' Author in BWAVRow.
				CreateRelation("BWAV_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
				CreateRelation("BWAV_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
				' InitClass is the last step in every constructor of the four table classes here.
				InitClass()
			End Sub
#End Region

#Region "Copy"
			''' <summary>
			''' InitClone receives a fresh BWAVTable that already has its ten columns from the
			''' protected constructor.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The clone starts from the bare protected constructor, so CreateChildTables and
				' the relations are not run for it.
				Return InitClone(New BWAVTable)
			End Function
#End Region

			''' <summary>
			''' Adds the ten column fields with PKEY first. Both constructors call this, and the
			''' fields it reads are already set by then.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(DATUMÄN1Column)
				Columns.Add(USERÄN1Column)
				Columns.Add(DATUMÄN2Column)
				Columns.Add(USERÄN2Column)
				Columns.Add(DATUMÄN3Column)
				Columns.Add(USERÄN3Column)
				Columns.Add(DATUMZUColumn)
				Columns.Add(USERZUColumn)
				Columns.Add(BEZEICHNUNGColumn)
			End Sub

			''' <summary>
			''' The locals are never read; each child table is built with this table as its parent.
			''' The method is Overridable, but the constructor's CreateRelation calls still look up
			''' these five names.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				' The two RT_ tables are nested in their own view types, while FORMBRIEF and the
				' two user tables are nested in this view. All five take Me as their parent table.
				Dim tRT_SKTLIMITZUOKTONRBER3 = New RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable(Me)
				Dim tRT_SKTLIOHNEZUOKTONRBER4 = New RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable(Me)
				' Uses the FORMBRIEFTable overload that takes a BWAVTable parent. The protected
				' parameterless one has no parent.
				Dim tFORMBRIEF5 = New FORMBRIEFTable(Me)
				Dim tUSERDATAENIDBER6 = New BWAVView.USERDATAENIDBERTable(Me)
				Dim tUSERDATZUIDBER7 = New BWAVView.USERDATZUIDBERTable(Me)
			End Sub

			''' <summary>
			''' parentRelation and parentRow are ignored. This always returns a view over this whole
			''' table.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				' Uses the table overload of the BWAVView constructor, so the new view wraps this
				' same table instance instead of a new one.
				Return New BWAVView(Me)
			End Function

			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Main rows start with initialPrimaryKeyValue as their key, while the child tables
				' use the row's RowIdentifier.
				result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
				' Returns the row it was given, so NewRow can wrap the constructor call directly
				' in InitRow.
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' The row is built and initialised but not added. Here, rows from NewRow reach a
				' table only through an explicit AddRow call.
				Return InitRow(New BWAVRow(Me))
			End Function

			''' <summary>
			''' Matches the BWAVRow type that NewRow creates.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BWAVRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					' Main marks the parent table. Each of the three child tables nested here
					' reports SingleValue instead.
					Return enumTableKind.Main
				End Get
			End Property

#Region "Table Properties"
			''' <summary>
			''' VB runs field initializers right after MyBase.New, so these columns already exist
			''' when AddColumns runs in the constructors.
			''' </summary>
			Public Readonly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			''' <summary>
			''' PKEY, above, is the only field here flagged IsPKey. The other nine columns,
			''' including this one, are plain data columns.
			''' </summary>
			Public Readonly DATUMÄN1Column As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("DATUMÄN1", Nothing)
			Public Readonly USERÄN1Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN1", Nothing)
			Public Readonly DATUMÄN2Column As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("DATUMÄN2", Nothing)
			Public Readonly USERÄN2Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN2", Nothing)
			Public Readonly DATUMÄN3Column As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("DATUMÄN3", Nothing)
			Public Readonly USERÄN3Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN3", Nothing)
			Public Readonly DATUMZUColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("DATUMZU", Nothing)
			Public Readonly USERZUColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERZU", Nothing)
			Public Readonly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
#End Region

#Region "Table Row Class"
			''' <summary>
			''' Row of the main table. Besides typed access to its ten columns, it finds child rows
			''' through GetSafeChildTableProperties and each child table's REFPKEY index, keyed by
			''' this row's PKEY. Single-value children are created on first read, and list children
			''' are created on request.
			''' </summary>
			Public Class BWAVRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As BWAVTable)
					' The table passed here becomes the _container that every property below casts
					' to BWAVTable.
					MyBase.New(table)
				End Sub

#Region "Properties"

				''' <summary>
				''' Child rows are found by REFPKEY equal to this value. Changing PKEY after
				''' children exist leaves them under the old key as far as these accessors are
				''' concerned.
				''' </summary>
				Public Property PKEY() As String
					Get
						' The row must belong to a BWAVTable; otherwise CType throws.
						Return [Get](CType(_container, BWAVTable).PKEYColumn)
					End Get
					Set
						[Set](CType(_container, BWAVTable).PKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' Same cast-and-forward pattern as PKEY, using the DATUMÄN1Column field of the
				''' containing table.
				''' </summary>
				Public Property DATUMÄN1() As DateTime
					Get
						Return [Get](CType(_container, BWAVTable).DATUMÄN1Column)
					End Get
					Set
						[Set](CType(_container, BWAVTable).DATUMÄN1Column, value)
					End Set
				End Property
				Public Property USERÄN1() As String
					Get
						Return [Get](CType(_container, BWAVTable).USERÄN1Column)
					End Get
					Set
						[Set](CType(_container, BWAVTable).USERÄN1Column, value)
					End Set
				End Property
				Public Property DATUMÄN2() As DateTime
					Get
						Return [Get](CType(_container, BWAVTable).DATUMÄN2Column)
					End Get
					Set
						[Set](CType(_container, BWAVTable).DATUMÄN2Column, value)
					End Set
				End Property
				Public Property USERÄN2() As String
					Get
						Return [Get](CType(_container, BWAVTable).USERÄN2Column)
					End Get
					Set
						[Set](CType(_container, BWAVTable).USERÄN2Column, value)
					End Set
				End Property
				Public Property DATUMÄN3() As DateTime
					Get
						Return [Get](CType(_container, BWAVTable).DATUMÄN3Column)
					End Get
					Set
						[Set](CType(_container, BWAVTable).DATUMÄN3Column, value)
					End Set
				End Property
				Public Property USERÄN3() As String
					Get
						Return [Get](CType(_container, BWAVTable).USERÄN3Column)
					End Get
					Set
						[Set](CType(_container, BWAVTable).USERÄN3Column, value)
					End Set
				End Property
				Public Property DATUMZU() As DateTime
					Get
						Return [Get](CType(_container, BWAVTable).DATUMZUColumn)
					End Get
					Set
						[Set](CType(_container, BWAVTable).DATUMZUColumn, value)
					End Set
				End Property
				Public Property USERZU() As String
					Get
						Return [Get](CType(_container, BWAVTable).USERZUColumn)
					End Get
					Set
						[Set](CType(_container, BWAVTable).USERZUColumn, value)
					End Set
				End Property
				''' <summary>
				''' Last of the ten column properties. Its column is the first one that
				''' CreateColumns adds to the view.
				''' </summary>
				Public Property BEZEICHNUNG() As String
					Get
						Return [Get](CType(_container, BWAVTable).BEZEICHNUNGColumn)
					End Get
					Set
						[Set](CType(_container, BWAVTable).BEZEICHNUNGColumn, value)
					End Set
				End Property
#End Region

#Region "Property Children"
				''' <summary>
				''' This is the default property, so Me(i, flag) inside this row calls it. rowIndex
				''' is a position in the index's list of rows whose REFPKEY equals this PKEY, not a
				''' lookup by IDX. The two agree only while rows are appended in order through this
				''' property. When ensureRow is False, a missing position gives Nothing.
				''' </summary>
				Default Public ReadOnly Property RT_SKTLIMITZUOKTONRBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow
					Get
						Dim safeRows As RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow
						' CType throws InvalidCastException if the table returned for this name is
						' not an RT_SKTLIMITZUOKTONRBERTable.
						Dim safeTable = CType(GetSafeChildTableProperties("RT_SKTLIMITZUOKTONRBER"), RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable)
						' The index is keyed on REFPKEY, so Rows(PKEY) gives only this parent's
						' rows. The loop below reads this same rows object again.
						Dim rows = safeTable.IndexContainer.GetIndex(safeTable.REFPKEYColumn).Rows(PKEY)
						' rowIndex is zero-based. With 2 rows, indices 0 and 1 are returned
						' directly and index 2 goes to the Else branch.
						If rows.Count > rowIndex Then
							safeRows = CType(rows(rowIndex), RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow)
						Else
							If ensureRow Then
								' Appends rows until the requested position exists. Each new row
								' gets IDX equal to the row count before it was added. Example:
								' with 1 row and rowIndex 3, three rows with IDX 1, 2 and 3 are
								' added, and the one with IDX 3 is returned. The condition
								' re-reads rows.Count, so the loop ends only if AddRow makes each
								' new row appear in this same collection.
								Do
									' The cast works because the child table's NewRow builds that
									' table's own row type.
									safeRows = CType(safeTable.NewRow, RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow)
									' The "N" format gives 32 hex digits without hyphens. It
									' replaces the key that InitRow put on the new row.
									safeRows.PKEY = Guid.NewGuid.ToString("N")
									' REFPKEY is set before AddRow so the new row is added under
									' this parent's key.
									safeRows.REFPKEY = Me.PKEY
									safeRows.IDX = rows.Count
									' The loop test runs right after AddRow, so each added row
									' counts towards reaching rowIndex.
									safeTable.AddRow(safeRows)
								Loop While rows.Count <= rowIndex
							Else
								' With ensureRow False a missing position changes nothing in the
								' child table.
								safeRows = Nothing
							End If
						End If
						Return safeRows
					End Get
				End Property
				''' <summary>
				''' Returns every row this parent has in the first list, in the order the index
				''' holds them, and creates none.
				''' </summary>
				Public ReadOnly Property RT_SKTLIMITZUOKTONRBER_Rows() As IEnumerable(Of RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow)
					Get
						Dim safeTable = CType(GetSafeChildTableProperties("RT_SKTLIMITZUOKTONRBER"), RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable)
						Return safeTable.IndexContainer.GetIndex(safeTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow)
					End Get
				End Property

				''' <summary>
				''' The getter never creates rows and returns Nothing for a missing position. The
				''' setter creates every missing row up to index. Example: writing index 5 on an
				''' empty list also leaves rows 0 to 4 with no VALUEDB. Only VALUEDB is written
				''' here, never VALUE.
				''' </summary>
				Public Property RT_SKTLIMITZUOKTONREl(index As Integer) As String
					Get
						' Me(index, False) resolves to the default property
						' RT_SKTLIMITZUOKTONRBER_Row.
						Dim row = Me(index, False)
						' A missing row gives Nothing, the same result as an existing row whose
						' VALUEDB is Nothing.
						If row IsNot Nothing Then Return row.VALUEDB
						Return Nothing
					End Get
					Set(value As String)
						' ensureRow True means the row at index always exists before VALUEDB is
						' written. Its VALUE column is left untouched.
						Me(index, True).VALUEDB = value
					End Set
				End Property

				''' <summary>
				''' Same logic as the default property above, for the second list. It is not the
				''' default property, so it is called by name.
				''' </summary>
				Public ReadOnly Property RT_SKTLIOHNEZUOKTONRBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow
					Get
						Dim safeRows As RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow
						Dim safeTable = CType(GetSafeChildTableProperties("RT_SKTLIOHNEZUOKTONRBER"), RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable)
						' Same REFPKEY index lookup, against the second child table.
						Dim rows = safeTable.IndexContainer.GetIndex(safeTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							safeRows = CType(rows(rowIndex), RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow)
						Else
							If ensureRow Then
								Do
									safeRows = CType(safeTable.NewRow, RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow)
									safeRows.PKEY = Guid.NewGuid.ToString("N")
									safeRows.REFPKEY = Me.PKEY
									' IDX numbering restarts for each parent and each list,
									' because rows.Count counts only this parent's rows in this
									' table.
									safeRows.IDX = rows.Count
									safeTable.AddRow(safeRows)
								Loop While rows.Count <= rowIndex
							Else
								safeRows = Nothing
							End If
						End If
						Return safeRows
					End Get
				End Property
				''' <summary>
				''' Returns every row this parent has in the second list without creating any.
				''' </summary>
				Public ReadOnly Property RT_SKTLIOHNEZUOKTONRBER_Rows() As IEnumerable(Of RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow)
					Get
						Dim safeTable = CType(GetSafeChildTableProperties("RT_SKTLIOHNEZUOKTONRBER"), RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable)
						Return safeTable.IndexContainer.GetIndex(safeTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow)
					End Get
				End Property

				''' <summary>
				''' Same contract as RT_SKTLIMITZUOKTONREl, against the second list.
				''' </summary>
				Public Property RT_SKTLIOHNEZUOKTONREl(index As Integer) As String
					Get
						' Calls the property by name, because Me(index, False) would reach the
						' first list through the default property.
						Dim row = RT_SKTLIOHNEZUOKTONRBER_Row(index, False)
						If row IsNot Nothing Then Return row.VALUEDB
						Return Nothing
					End Get
					Set(value As String)
						' Creates any missing rows up to index in the second list, then writes
						' VALUEDB only.
						RT_SKTLIOHNEZUOKTONRBER_Row(index, True).VALUEDB = value
					End Set
				End Property

				''' <summary>
				''' Single-value child: the first row with this REFPKEY is used and any further rows
				''' are ignored. If none exists, reading adds one. So even a getter such as
				''' FORMBRIEF_DESC adds a child row on a record that has none. IDX is left as NewRow
				''' sets it.
				''' </summary>
				Public ReadOnly Property FORMBRIEF_Row() As FORMBRIEFTable.FORMBRIEFRow
					Get
						Dim safeRows As FORMBRIEFTable.FORMBRIEFRow
						' CType throws InvalidCastException if the table found under "FORMBRIEF"
						' is not a FORMBRIEFTable.
						Dim safeTable = CType(GetSafeChildTableProperties("FORMBRIEF"), FORMBRIEFTable)
						Dim rows = safeTable.IndexContainer.GetIndex(safeTable.REFPKEYColumn).Rows(PKEY)
						' For example, with three rows for this parent, rows(0) is returned and
						' the other two are never read here.
						If rows.Count <> 0 Then
							safeRows = CType(rows(0), FORMBRIEFTable.FORMBRIEFRow)
						Else
							' The new row gets only a GUID key and the parent key before AddRow.
							' VALUE and VALUEDB stay as NewRow left them.
							safeRows = CType(safeTable.NewRow, FORMBRIEFTable.FORMBRIEFRow)
							safeRows.PKEY = Guid.NewGuid.ToString("N")
							safeRows.REFPKEY = PKEY
							safeTable.AddRow(safeRows)
						End If
						' Returns either the first existing row or the one just added, never
						' Nothing.
						Return safeRows
					End Get
				End Property
				''' <summary>
				''' The getter goes through FORMBRIEF_Row, so it also creates the child row when
				''' missing.
				''' </summary>
				Public Property FORMBRIEF() As String
					Get
						' On a record with no FORMBRIEF row, this read adds one, then returns its
						' fresh VALUEDB.
						Return FORMBRIEF_Row.VALUEDB
					End Get
					Set(value As String)
						' Reading FORMBRIEF_Row first ensures the row exists before the comparison
						' and the writes.
						Dim row = FORMBRIEF_Row
						' When Compare.String reports a match, nothing is written. Otherwise
						' VALUEDB and VALUE get the same text, so FORMBRIEF_DESC returns the
						' stored value until something else writes VALUE.
						If Not Compare.String(row.VALUEDB, value) Then
							row.VALUEDB = value
							row.VALUE = value
						End If
					End Set
				End Property
				''' <summary>
				''' VALUE can also be written directly through FORMBRIEFRow.VALUE or the row view's
				''' FORMBRIEF_VALUE, so this can differ from FORMBRIEF.
				''' </summary>
				Public ReadOnly Property FORMBRIEF_DESC() As String
					Get
						Return FORMBRIEF_Row.VALUE
					End Get
				End Property
				''' <summary>
				''' Same find-or-create logic as FORMBRIEF_Row, against the USERDATAENIDBER table.
				''' </summary>
				Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						Dim safeRows As USERDATAENIDBERTable.USERDATAENIDBERRow
						' CType throws InvalidCastException if the table found under this name is
						' not a USERDATAENIDBERTable.
						Dim safeTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
						Dim rows = safeTable.IndexContainer.GetIndex(safeTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count <> 0 Then
							safeRows = CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
						Else
							' As with FORMBRIEF_Row, the new row holds only its GUID key and
							' parent key before AddRow.
							safeRows = CType(safeTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
							safeRows.PKEY = Guid.NewGuid.ToString("N")
							safeRows.REFPKEY = PKEY
							safeTable.AddRow(safeRows)
						End If
						Return safeRows
					End Get
				End Property
				''' <summary>
				''' Backed by USERDATAENIDBER. It has the same create-on-read behaviour and paired
				''' VALUEDB/VALUE write as FORMBRIEF.
				''' </summary>
				Public Property LastModifiedBy() As String
					Get
						' Reads VALUEDB and creates the child row if it is missing.
						Return USERDATAENIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						' Getting the row first means the setter also creates it when missing.
						Dim row = USERDATAENIDBER_Row
						If Not Compare.String(row.VALUEDB, value) Then
							row.VALUEDB = value
							row.VALUE = value
						End If
					End Set
				End Property
				''' <summary>
				''' Returns VALUE, which this class writes only together with VALUEDB in the
				''' LastModifiedBy setter.
				''' </summary>
				Public ReadOnly Property LastModifiedBy_DESC() As String
					Get
						Return USERDATAENIDBER_Row.VALUE
					End Get
				End Property
				''' <summary>
				''' Same find-or-create logic, against the USERDATZUIDBER table.
				''' </summary>
				Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						Dim safeRows As USERDATZUIDBERTable.USERDATZUIDBERRow
						Dim safeTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
						Dim rows = safeTable.IndexContainer.GetIndex(safeTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count <> 0 Then
							safeRows = CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
						Else
							' The new row holds only its GUID key and parent key before AddRow.
							safeRows = CType(safeTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
							safeRows.PKEY = Guid.NewGuid.ToString("N")
							safeRows.REFPKEY = PKEY
							safeTable.AddRow(safeRows)
						End If
						Return safeRows
					End Get
				End Property
				''' <summary>
				''' Backed by USERDATZUIDBER, with the same behaviour as LastModifiedBy.
				''' </summary>
				Public Property Author() As String
					Get
						' Reads VALUEDB and creates the USERDATZUIDBER row if it is missing.
						Return USERDATZUIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						' The row is fetched first, so a write on a record without this child
						' creates it.
						Dim row = USERDATZUIDBER_Row
						If Not Compare.String(row.VALUEDB, value) Then
							row.VALUEDB = value
							row.VALUE = value
						End If
					End Set
				End Property
				Public ReadOnly Property Author_DESC() As String
					Get
						' Reading VALUE can also create the child row, through USERDATZUIDBER_Row.
						Return USERDATZUIDBER_Row.VALUE
					End Get
				End Property

#End Region

			End Class
#End Region

		End Class
		''' <summary>
		''' A child table that BWAVRow reads as one value per main row. Each row has a key, the
		''' parent's key in REFPKEY, an IDX and five value columns.
		''' </summary>
		Public Class FORMBRIEFTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructors"
			''' <summary>
			''' Used here only by Clone. It creates a table with no parent.
			''' </summary>
			Protected Sub New()
				MyBase.New("FORMBRIEF")
				AddColumns()
				InitClass()
			End Sub

			Public Sub New(parentTable As BWAVTable)
				' "FORMBRIEF" must match the name used for the relation,
				' GetSafeChildTableProperties and the view's table lookup.
				MyBase.New("FORMBRIEF", parentTable)
				AddColumns()
				InitClass()
			End Sub
#End Region

#Region "Copy"
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The clone starts from the parameterless constructor, so it gets columns but no
				' parent table.
				Return InitClone(New FORMBRIEFTable)
			End Function
#End Region

			''' <summary>
			''' REFPKEY must be among the columns because the parent's relation and the REFPKEY
			''' index both rely on it.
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

			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Child keys start as RowIdentifier. The BWAVRow child accessors overwrite this
				' with a new GUID string.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				' The same row instance comes back, with its key already set.
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' Builds a FORMBRIEFRow bound to this table. BWAVRow.FORMBRIEF_Row later
				' overwrites its PKEY with a GUID string.
				Return InitRow(New FORMBRIEFRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					' Matches the FORMBRIEFRow type NewRow creates.
					Return GetType(FORMBRIEFRow)
				End Get
			End Property

			''' <summary>
			''' SingleValue kind: BWAVRow reads only the first row per parent from this table.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					' The two user tables nested here report SingleValue as well.
					Return enumTableKind.SingleValue
				End Get
			End Property

#Region "Table Properties"
			''' <summary>
			''' IDX is the only Integer column. PKEY, REFPKEY and the five value columns are
			''' strings.
			''' </summary>
			Public Readonly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public Readonly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			Public Readonly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
			Public Readonly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
			Public Readonly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public Readonly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public Readonly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

#Region "Table Row Class"
			''' <summary>
			''' Typed row of FORMBRIEFTable. Each property casts _container to FORMBRIEFTable and
			''' forwards to the base [Get] and [Set].
			''' </summary>
			Public Class FORMBRIEFRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As FORMBRIEFTable)
					MyBase.New(table)
				End Sub

#Region "Properties"

				''' <summary>
				''' A row whose _container is another table type makes this CType throw
				''' InvalidCastException.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return [Get](CType(_container, FORMBRIEFTable).PKEYColumn)
					End Get
					Set
						[Set](CType(_container, FORMBRIEFTable).PKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' Holds the parent's PKEY. The REFPKEY index that BWAVRow queries groups rows by
				''' this value.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return [Get](CType(_container, FORMBRIEFTable).REFPKEYColumn)
					End Get
					Set
						[Set](CType(_container, FORMBRIEFTable).REFPKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' Here only the list accessors for the two RT_ tables assign IDX. FORMBRIEF rows
				''' keep what NewRow gave them.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return [Get](CType(_container, FORMBRIEFTable).IDXColumn)
					End Get
					Set
						[Set](CType(_container, FORMBRIEFTable).IDXColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUE is written by BWAVRow only together with VALUEDB, in the FORMBRIEF setter.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return [Get](CType(_container, FORMBRIEFTable).VALUEColumn)
					End Get
					Set
						[Set](CType(_container, FORMBRIEFTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return [Get](CType(_container, FORMBRIEFTable).VALUEFICColumn)
					End Get
					Set
						[Set](CType(_container, FORMBRIEFTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return [Get](CType(_container, FORMBRIEFTable).VALUEQMODEColumn)
					End Get
					Set
						[Set](CType(_container, FORMBRIEFTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, FORMBRIEFTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						[Set](CType(_container, FORMBRIEFTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUEDB is the value BWAVRow.FORMBRIEF returns and compares against in its
				''' setter.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return [Get](CType(_container, FORMBRIEFTable).VALUEDBColumn)
					End Get
					Set
						[Set](CType(_container, FORMBRIEFTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region

			End Class
#End Region

		End Class
		''' <summary>
		''' Same shape as FORMBRIEFTable, plus an ID group of five columns ahead of the value
		''' columns. BWAVRow uses it to back LastModifiedBy.
		''' </summary>
		Public Class USERDATAENIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructors"
			''' <summary>
			''' Used here only by Clone. It creates a table with no parent.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")
				AddColumns()
				InitClass()
			End Sub

			Public Sub New(parentTable As BWAVTable)
				' "USERDATAENIDBER" must match the relation name suffix and the name BWAVRow
				' passes to GetSafeChildTableProperties.
				MyBase.New("USERDATAENIDBER", parentTable)
				AddColumns()
				InitClass()
			End Sub
#End Region

#Region "Copy"
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATAENIDBERTable)
			End Function
#End Region

			''' <summary>
			''' Thirteen columns: key, parent key, IDX, the five ID columns and the five VALUE
			''' columns.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(REFPKEYColumn)
				Columns.Add(IDXColumn)
				' BWAVRow never writes the ID group. It sets only PKEY, REFPKEY, VALUEDB and VALUE
				' on rows of this table.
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

			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Starts the key as RowIdentifier. USERDATAENIDBER_Row replaces it with a GUID
				' string.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' Builds a USERDATAENIDBERRow bound to this table, which is the type
				' USERDATAENIDBER_Row casts to.
				Return InitRow(New USERDATAENIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					' SingleValue, matching USERDATAENIDBER_Row, which reads only the first row
					' per parent.
					Return enumTableKind.SingleValue
				End Get
			End Property

#Region "Table Properties"
			Public Readonly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public Readonly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			''' <summary>
			''' IDX is the only Integer column, and all twelve others are strings.
			''' </summary>
			Public Readonly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
			Public Readonly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
			Public Readonly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
			Public Readonly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
			Public Readonly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public Readonly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
			Public Readonly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
			Public Readonly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public Readonly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public Readonly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

#Region "Table Row Class"
			''' <summary>
			''' Typed row of USERDATAENIDBERTable, with the same cast-and-forward pattern as
			''' FORMBRIEFRow.
			''' </summary>
			Public Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub

#Region "Properties"

				Public Property PKEY() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' Holds the parent's PKEY, by which BWAVRow finds this row through the REFPKEY
				''' index.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property
				''' <summary>
				''' Nothing here writes ID or the other ID columns.
				''' </summary>
				Public Property ID() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property
				Public Property IDFIC() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property
				Public Property IDQMODE() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				Public Property IDINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property IDDB() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUEDB is what LastModifiedBy returns and compares against.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region

			End Class
#End Region

		End Class
		''' <summary>
		''' Same columns and behaviour as USERDATAENIDBERTable, under its own name. BWAVRow uses it
		''' to back Author.
		''' </summary>
		Public Class USERDATZUIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructors"
			''' <summary>
			''' Used here only by Clone. It creates a table with no parent.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATZUIDBER")
				AddColumns()
				InitClass()
			End Sub

			Public Sub New(parentTable As BWAVTable)
				' "USERDATZUIDBER" must match the relation name suffix and the name BWAVRow passes
				' to GetSafeChildTableProperties.
				MyBase.New("USERDATZUIDBER", parentTable)
				AddColumns()
				InitClass()
			End Sub
#End Region

#Region "Copy"
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATZUIDBERTable)
			End Function
#End Region

			''' <summary>
			''' Same thirteen-column order as USERDATAENIDBERTable.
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

			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Starts the key as RowIdentifier. USERDATZUIDBER_Row replaces it with a GUID
				' string.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' Builds a USERDATZUIDBERRow, which is the type USERDATZUIDBER_Row casts to.
				Return InitRow(New USERDATZUIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					' SingleValue, matching USERDATZUIDBER_Row, which reads only the first row per
					' parent.
					Return enumTableKind.SingleValue
				End Get
			End Property

#Region "Table Properties"
			Public Readonly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public Readonly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			Public Readonly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
			Public Readonly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
			Public Readonly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
			Public Readonly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
			Public Readonly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public Readonly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
			Public Readonly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
			Public Readonly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public Readonly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public Readonly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

#Region "Table Row Class"
			''' <summary>
			''' Typed row of USERDATZUIDBERTable, with the same cast-and-forward pattern as the
			''' other child rows.
			''' </summary>
			Public Class USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub

#Region "Properties"

				Public Property PKEY() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' Holds the parent's PKEY, by which BWAVRow finds this row.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
					End Set
				End Property
				''' <summary>
				''' Nothing here writes the ID columns. Author and Author_DESC use only VALUEDB and
				''' VALUE.
				''' </summary>
				Public Property ID() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
					End Set
				End Property
				Public Property IDFIC() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
					End Set
				End Property
				Public Property IDQMODE() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				Public Property IDINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property IDDB() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUEDB is what Author returns and compares against.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region

			End Class
#End Region

		End Class
#End Region

		Partial Public Class BWAVRowView
			Inherits ObroFen.Data.ModelRowView

#Region "Properties"
			''' <summary>
			''' Display names drop the BWAV_ prefix and show the main-table column names.
			''' </summary>
			<DisplayName("BEZEICHNUNG")> Public Property BWAV_BEZEICHNUNG() As String
				Get
					' Each property reaches its view column through DirectCast of _container to
					' BWAVView, which throws InvalidCastException if the container is of another
					' type. It then forwards to the base [Get] and [Set].
					Return [Get](DirectCast(_container, BWAVView).BWAV_BEZEICHNUNGColumn)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).BWAV_BEZEICHNUNGColumn, Value)
				End Set
			End Property
			<DisplayName("DATUMÄN1")> Public Property BWAV_DATUMÄN1() As DateTime
				Get
					' DateTime properties follow the same pattern through the DateTime view
					' columns.
					Return [Get](DirectCast(_container, BWAVView).BWAV_DATUMÄN1Column)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).BWAV_DATUMÄN1Column, Value)
				End Set
			End Property
			<DisplayName("DATUMÄN2")> Public Property BWAV_DATUMÄN2() As DateTime
				Get
					Return [Get](DirectCast(_container, BWAVView).BWAV_DATUMÄN2Column)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).BWAV_DATUMÄN2Column, Value)
				End Set
			End Property
			<DisplayName("DATUMÄN3")> Public Property BWAV_DATUMÄN3() As DateTime
				Get
					Return [Get](DirectCast(_container, BWAVView).BWAV_DATUMÄN3Column)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).BWAV_DATUMÄN3Column, Value)
				End Set
			End Property
			<DisplayName("DATUMZU")> Public Property BWAV_DATUMZU() As DateTime
				Get
					Return [Get](DirectCast(_container, BWAVView).BWAV_DATUMZUColumn)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).BWAV_DATUMZUColumn, Value)
				End Set
			End Property
			''' <summary>
			''' Writing this changes the main key, which is the value the BWAVRow child accessors
			''' look up REFPKEY by.
			''' </summary>
			<DisplayName("PKEY")> Public Property BWAV_PKEY() As String
				Get
					Return [Get](DirectCast(_container, BWAVView).BWAV_PKEYColumn)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).BWAV_PKEYColumn, Value)
				End Set
			End Property
			''' <summary>
			''' Same pattern for the USERÄN1 view column.
			''' </summary>
			<DisplayName("USERÄN1")> Public Property BWAV_USERÄN1() As String
				Get
					Return [Get](DirectCast(_container, BWAVView).BWAV_USERÄN1Column)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).BWAV_USERÄN1Column, Value)
				End Set
			End Property
			<DisplayName("USERÄN2")> Public Property BWAV_USERÄN2() As String
				Get
					Return [Get](DirectCast(_container, BWAVView).BWAV_USERÄN2Column)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).BWAV_USERÄN2Column, Value)
				End Set
			End Property
			<DisplayName("USERÄN3")> Public Property BWAV_USERÄN3() As String
				Get
					Return [Get](DirectCast(_container, BWAVView).BWAV_USERÄN3Column)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).BWAV_USERÄN3Column, Value)
				End Set
			End Property
			<DisplayName("USERZU")> Public Property BWAV_USERZU() As String
				Get
					Return [Get](DirectCast(_container, BWAVView).BWAV_USERZUColumn)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).BWAV_USERZUColumn, Value)
				End Set
			End Property
			''' <summary>
			''' Display names are crossed relative to the property names. FORMBRIEF_VALUE (the VALUE
			''' column) shows as FORMBRIEF_DESC, and FORMBRIEF_VALUEDB shows as FORMBRIEF. This
			''' matches the BWAVRow properties FORMBRIEF_DESC and FORMBRIEF.
			''' </summary>
			<DisplayName("FORMBRIEF_DESC")> Public Property FORMBRIEF_VALUE() As String
				Get
					' Reads the VALUE column, the same value BWAVRow.FORMBRIEF_DESC returns.
					Return [Get](DirectCast(_container, BWAVView).FORMBRIEF_VALUEColumn)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).FORMBRIEF_VALUEColumn, Value)
				End Set
			End Property
			<DisplayName("FORMBRIEF")> Public Property FORMBRIEF_VALUEDB() As String
				Get
					' Reads the VALUEDB column, the same value BWAVRow.FORMBRIEF returns. This
					' setter writes only VALUEDB, unlike BWAVRow.FORMBRIEF, which writes VALUEDB
					' and VALUE together.
					Return [Get](DirectCast(_container, BWAVView).FORMBRIEF_VALUEDBColumn)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).FORMBRIEF_VALUEDBColumn, Value)
				End Set
			End Property
			''' <summary>
			''' The remaining FORMBRIEF properties keep their full view-column name as their display
			''' name.
			''' </summary>
			<DisplayName("FORMBRIEF_VALUEFIC")> Public Property FORMBRIEF_VALUEFIC() As String
				Get
					Return [Get](DirectCast(_container, BWAVView).FORMBRIEF_VALUEFICColumn)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).FORMBRIEF_VALUEFICColumn, Value)
				End Set
			End Property
			''' <summary>
			''' Same pattern for VALUEINFOCONDPARAM. BWAVRow has no wrapper for this column, so it
			''' is reached here or through FORMBRIEFRow.
			''' </summary>
			<DisplayName("FORMBRIEF_VALUEINFOCONDPARAM")> Public Property FORMBRIEF_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](DirectCast(_container, BWAVView).FORMBRIEF_VALUEINFOCONDPARAMColumn)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).FORMBRIEF_VALUEINFOCONDPARAMColumn, Value)
				End Set
			End Property
			''' <summary>
			''' Last property. Like the other FORMBRIEF properties, it goes through a view column
			''' that CreateColumns built from FORMBRIEFTable.
			''' </summary>
			<DisplayName("FORMBRIEF_VALUEQMODE")> Public Property FORMBRIEF_VALUEQMODE() As String
				Get
					Return [Get](DirectCast(_container, BWAVView).FORMBRIEF_VALUEQMODEColumn)
				End Get
				Set
					[Set](DirectCast(_container, BWAVView).FORMBRIEF_VALUEQMODEColumn, Value)
				End Set
			End Property
#End Region

		End Class
	End Class
End Namespace
