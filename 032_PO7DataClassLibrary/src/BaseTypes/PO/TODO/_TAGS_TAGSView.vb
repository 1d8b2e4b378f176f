Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.TODO

	Partial Public Class _TAGS_TAGSView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' View columns built in CreateColumns, each wrapping one source column. These first three
		''' come from the assignment table itself; each public property returning a field has the
		''' field's name minus one leading underscore.
		''' </summary>
		Protected __TAGS_TAGS_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Protected __TAGS_TAGS_PKEYColumn As ModelColumn(Of String, String)
		Protected __TAGS_TAGS_TAGPKEYColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Despite their names, Bezeichnung and ToolTip are not taken from the assignment table's
		''' BEZEICHNUNG and ToolTip columns. They come from _TAGS_TAG.VALUE and _TAGS_TAG.VALUE1, as
		''' CreateColumns shows.
		''' </summary>
		Protected _BezeichnungColumn As ModelColumn(Of String, String)
		Protected _ToolTipColumn As ModelColumn(Of String, String)
		''' <summary>
		''' _TagId maps to _TAGS_TAG.VALUEDB, the value that the assignment row's _TAGS_TAG property
		''' reads, compares and writes.
		''' </summary>
		Protected __TagIdColumn As ModelColumn(Of String, String)
		''' <summary>
		''' These two mirror the context child row: VALUE is what _TAGS_TAGCONTEXT_DESC returns on
		''' the assignment row, and VALUEDB is what _TAGS_TAGCONTEXT returns.
		''' </summary>
		Protected __TAGS_TAGCONTEXT_VALUEColumn As ModelColumn(Of String, String)
		Protected __TAGS_TAGCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Builds the view over a whole assignment table with no parent row;
		''' _TAGS_TAGSTable.CreateView picks this overload when its parentRow is Nothing.
		''' </summary>
		Public Sub New(mt As _TAGS_TAGSTable)
			MyBase.New("_TAGS_TAGS", mt)
		End Sub

		Public Sub New(ByVal parentRow As TODOView.TODORowView, relation As ModelRelation)
			MyBase.New("_TAGS_TAGS", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, relation As ModelRelation)
			MyBase.New("_TAGS_TAGS", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As _TAGS_TAGSRowView, relation As ModelRelation)
			MyBase.New("_TAGS_TAGS", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As _TAGS_TAGSTable._TAGS_TAGSRow, relation As ModelRelation)
			MyBase.New("_TAGS_TAGS", parentRow, relation)
		End Sub

		''' <summary>
		''' Builds the eight view columns in a fixed order, which becomes their order in Columns.
		''' The three source tables are fetched from _tables by their model names, and each
		''' ModelColumn pairs a view column name with the source column it reads.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim _TAGS_TAGS As _TAGS_TAGSTable = _tables("_TAGS_TAGS")
			Dim _TAGS_TAG As _TAGS_TAGTable = _tables("_TAGS_TAG")
			Dim _TAGS_TAGCONTEXT As _TAGS_TAGCONTEXTTable = _tables("_TAGS_TAGCONTEXT")

			' The first three view columns expose the assignment table's own BEZEICHNUNG, PKEY and
			' TAGPKEY under prefixed names. This keeps them apart from the tag-derived Bezeichnung
			' column below.
			__TAGS_TAGS_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("_TAGS_TAGS_BEZEICHNUNG", _TAGS_TAGS.BEZEICHNUNGColumn)
			Columns.Add(__TAGS_TAGS_BEZEICHNUNGColumn)

			__TAGS_TAGS_PKEYColumn = New ModelColumn(Of String, String)("_TAGS_TAGS_PKEY", _TAGS_TAGS.PKEYColumn)
			Columns.Add(__TAGS_TAGS_PKEYColumn)

			__TAGS_TAGS_TAGPKEYColumn = New ModelColumn(Of String, String)("_TAGS_TAGS_TAGPKEY", _TAGS_TAGS.TAGPKEYColumn)
			Columns.Add(__TAGS_TAGS_TAGPKEYColumn)

			' The view's Bezeichnung is the tag child's VALUE, which the row's _TAGS_TAG setter
			' overwrites together with VALUEDB. For example, setting _TAGS_TAG to "A" makes both
			' this column and _TagId read "A".
			_BezeichnungColumn = New ModelColumn(Of String, String)("Bezeichnung", _TAGS_TAG.VALUEColumn)
			Columns.Add(_BezeichnungColumn)

			' ToolTip reads the tag child's VALUE1, which the row's _TAGS_TAG setter resets to
			' Nothing whenever the tag value changes. A tag change therefore empties this column.
			_ToolTipColumn = New ModelColumn(Of String, String)("ToolTip", _TAGS_TAG.VALUE1Column)
			Columns.Add(_ToolTipColumn)

			' _TagId exposes VALUEDB, the stored value of the tag child row, as opposed to the
			' display value in Bezeichnung.
			__TagIdColumn = New ModelColumn(Of String, String)("_TagId", _TAGS_TAG.VALUEDBColumn)
			Columns.Add(__TagIdColumn)

			' The context pair follows the same VALUE/VALUEDB split as the tag columns. The row's
			' _TAGS_TAGCONTEXT setter writes both and clears VALUE1 and VALUE2, neither of which
			' is part of this view.
			__TAGS_TAGCONTEXT_VALUEColumn = New ModelColumn(Of String, String)("_TAGS_TAGCONTEXT_VALUE", _TAGS_TAGCONTEXT.VALUEColumn)
			Columns.Add(__TAGS_TAGCONTEXT_VALUEColumn)

			__TAGS_TAGCONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("_TAGS_TAGCONTEXT_VALUEDB", _TAGS_TAGCONTEXT.VALUEDBColumn)
			Columns.Add(__TAGS_TAGCONTEXT_VALUEDBColumn)

		End Sub

		''' <summary>
		''' Read-only accessors return the fields set in CreateColumns; before CreateColumns has
		''' run, each field still holds its default of Nothing.
		''' </summary>
		Public ReadOnly Property _TAGS_TAGS_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
			Get
				Return __TAGS_TAGS_BEZEICHNUNGColumn
			End Get
		End Property

		Public ReadOnly Property _TAGS_TAGS_PKEYColumn() As ModelColumn(Of String, String)
			Get
				Return __TAGS_TAGS_PKEYColumn
			End Get
		End Property

		Public ReadOnly Property _TAGS_TAGS_TAGPKEYColumn() As ModelColumn(Of String, String)
			Get
				Return __TAGS_TAGS_TAGPKEYColumn
			End Get
		End Property

		Public ReadOnly Property BezeichnungColumn() As ModelColumn(Of String, String)
			Get
				Return _BezeichnungColumn
			End Get
		End Property

		Public ReadOnly Property ToolTipColumn() As ModelColumn(Of String, String)
			Get
				Return _ToolTipColumn
			End Get
		End Property

		Public ReadOnly Property _TagIdColumn() As ModelColumn(Of String, String)
			Get
				Return __TagIdColumn
			End Get
		End Property

		Public ReadOnly Property _TAGS_TAGCONTEXT_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return __TAGS_TAGCONTEXT_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property _TAGS_TAGCONTEXT_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return __TAGS_TAGCONTEXT_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' Wraps each underlying row in a _TAGS_TAGSRowView bound to this view. The row view's
		''' properties depend on this, because they bind _container back to _TAGS_TAGSView; RowType
		''' below reports the same class.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New _TAGS_TAGSRowView(Me, innerRow)
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(_TAGS_TAGSRowView)
			End Get
		End Property

		''' <summary>
		''' Model of the assignment table itself, a DB_NORMAL table keyed by PKEY with a REFPKEY
		''' column. It is the parent of the four child tables defined after it.
		''' </summary>
		Public Class _TAGS_TAGSTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' The columns are ReadOnly fields, so both constructors assign all five before
			''' AddColumns reads them.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
			Public ReadOnly TAGPKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' ToolTip here is the table's own column and is separate from the view's ToolTip,
			''' which is taken from _TAGS_TAG.VALUE1.
			''' </summary>
			Public ReadOnly ToolTipColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

			Protected Sub New()
				MyBase.New("_TAGS_TAGS")
				' PKEY is the only column of this table flagged with IsPKey.
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
				TAGPKEYColumn = New ModelColumn(Of String)("TAGPKEY")
				ToolTipColumn = New ModelColumn(Of String)("ToolTip")
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				AddColumns()
				InitClass()
			End Sub

			Public Sub New(ByVal parentTable As TODOView.TODOTable)
				MyBase.New("_TAGS_TAGS", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
				TAGPKEYColumn = New ModelColumn(Of String)("TAGPKEY")
				ToolTipColumn = New ModelColumn(Of String)("ToolTip")
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				AddColumns()
				CreateChildTables()
				' Each relation joins this table's PKEY to one child's REFPKEY, with True as the
				' fourth argument for all four. The child getters on _TAGS_TAGSRow use the same
				' pairing when they search a child's REFPKEY index for the row's PKEY.
				CreateRelation("TAGS_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("_TAGS_USERDATAENIDBER", "REFPKEY"), True)
				CreateRelation("TAGS_TAGCONTEXT", Columns.Column("PKEY"), Me.Column("_TAGS_TAGCONTEXT", "REFPKEY"), True)
				CreateRelation("TAGS_TAG", Columns.Column("PKEY"), Me.Column("_TAGS_TAG", "REFPKEY"), True)
				CreateRelation("TAGS_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("_TAGS_USERDATZUIDBER", "REFPKEY"), True)
				InitClass()
			End Sub

			''' <summary>
			''' Clone starts from the parameterless constructor and hands that instance to
			''' InitClone, so the instance passed in has no child tables or relations of its own.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New _TAGS_TAGSTable())
			End Function

			''' <summary>
			''' Adds the five columns in order and tags three of them through the ColFunction
			''' extended property: PKEY as KEY, BEZEICHNUNG as DESC and ToolTip as TOOLTIP. TAGPKEY
			''' and REFPKEY carry no tag.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				PKEYColumn.ExtendedProperties("ColFunction") = "KEY"
				Columns.Add(BEZEICHNUNGColumn)
				BEZEICHNUNGColumn.ExtendedProperties("ColFunction") = "DESC"
				Columns.Add(TAGPKEYColumn)
				Columns.Add(ToolTipColumn)
				ToolTipColumn.ExtendedProperties("ColFunction") = "TOOLTIP"
				Columns.Add(REFPKEYColumn)
			End Sub

			''' <summary>
			''' Creates the four child tables with this table as their parent, in the order the
			''' relations are built afterwards. The method is Overridable, but the constructor's
			''' relation calls still look up these four child names.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim childTable1 As New _TAGS_USERDATAENIDBERTable(Me)
				Dim childTable2 As New _TAGS_TAGCONTEXTTable(Me)
				Dim childTable3 As New _TAGS_TAGTable(Me)
				Dim childTable4 As New _TAGS_USERDATZUIDBERTable(Me)
			End Sub

			''' <summary>
			''' Chooses the view constructor that matches the runtime type of parentRow. Nothing
			''' yields a view over this whole table, and the four known row types are tested in turn
			''' and cast to the matching overload. Any other type is handed to the base
			''' implementation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then Return New _TAGS_TAGSView(Me)
				If TypeOf parentRow Is TODOView.TODORowView Then Return New _TAGS_TAGSView(DirectCast(parentRow, TODOView.TODORowView), parentRelation)
				If TypeOf parentRow Is TODOView.TODOTable.TODORow Then Return New _TAGS_TAGSView(DirectCast(parentRow, TODOView.TODOTable.TODORow), parentRelation)
				If TypeOf parentRow Is _TAGS_TAGSRowView Then Return New _TAGS_TAGSView(DirectCast(parentRow, _TAGS_TAGSRowView), parentRelation)
				If TypeOf parentRow Is _TAGS_TAGSRow Then Return New _TAGS_TAGSView(DirectCast(parentRow, _TAGS_TAGSRow), parentRelation)
				' Reached only when parentRow is set and none of the four row types above matched.
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Gives each new row a primary key equal to its RowIdentifier before the row is
			''' returned to the caller.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' NewRow builds the typed row and passes it through InitRow, so every row obtained
			''' here already carries a key.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New _TAGS_TAGSRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(_TAGS_TAGSRow)
				End Get
			End Property

			''' <summary>
			''' Of the five tables in this class, only this one reports DB_NORMAL; the four children
			''' report DB_VIEW.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.DB_NORMAL
				End Get
			End Property

			''' <summary>
			''' Typed row of the assignment table. Each plain property binds _container to
			''' _TAGS_TAGSTable and reads or writes the matching column. The child properties
			''' further down reach the related row in each child table.
			''' </summary>
			Public Class _TAGS_TAGSRow
				Inherits ObroFen.Data.ModelRow

				Sub New(table As _TAGS_TAGSTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' PKEY is the value that child rows must carry in REFPKEY for the lookup getters
				''' to find them. If it changes after a child exists, the next lookup misses and
				''' creates a fresh child row.
				''' </summary>
				Public Property PKEY() As System.String
					Get
						' Me.Get and Me.Set take the typed column object from the owning table,
						' which is why _container is first bound to _TAGS_TAGSTable.
						Dim tbl As _TAGS_TAGSTable = _container
						Return Me.Get(tbl.PKEYColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGSTable = _container
						Me.Set(tbl.PKEYColumn, value)
					End Set
				End Property

				Public Property BEZEICHNUNG() As System.String
					Get
						Dim tbl As _TAGS_TAGSTable = _container
						Return Me.Get(tbl.BEZEICHNUNGColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGSTable = _container
						Me.Set(tbl.BEZEICHNUNGColumn, value)
					End Set
				End Property

				Public Property TAGPKEY() As System.String
					Get
						Dim tbl As _TAGS_TAGSTable = _container
						Return Me.Get(tbl.TAGPKEYColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGSTable = _container
						Me.Set(tbl.TAGPKEYColumn, value)
					End Set
				End Property

				Public Property ToolTip() As System.String
					Get
						Dim tbl As _TAGS_TAGSTable = _container
						Return Me.Get(tbl.ToolTipColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGSTable = _container
						Me.Set(tbl.ToolTipColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As System.String
					Get
						Dim tbl As _TAGS_TAGSTable = _container
						Return Me.Get(tbl.REFPKEYColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGSTable = _container
						Me.Set(tbl.REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Returns the user-data child whose REFPKEY equals this row's PKEY. If none
				''' exists, a new child is made with a fresh Guid as PKEY, linked through REFPKEY
				''' and added to the table. Merely reading this property can therefore add a row.
				''' </summary>
				Public ReadOnly Property _TAGS_USERDATAENIDBER_Row() As _TAGS_USERDATAENIDBERTable._TAGS_USERDATAENIDBERRow
					Get
						' The child table is fetched by name through GetSafeChildTableProperties,
						' and its REFPKEY index is then queried with this row's current PKEY.
						Dim tableFrom As _TAGS_USERDATAENIDBERTable = GetSafeChildTableProperties("_TAGS_USERDATAENIDBER")
						Dim rows = tableFrom.IndexContainer.GetIndex(New ModelColumn() {tableFrom.REFPKEYColumn}).Rows(PKEY)
						' When one or more children match, rows(0) is returned and any further
						' matches are ignored.
						If rows.Count <> 0 Then Return rows(0)
						Dim newRow As _TAGS_USERDATAENIDBERTable._TAGS_USERDATAENIDBERRow = tableFrom.NewRow()
						' Format "N" gives 32 hexadecimal digits without hyphens. This Guid
						' replaces the RowIdentifier key that InitRow wrote into PKEY during
						' NewRow.
						newRow.PKEY = Guid.NewGuid().ToString("N")
						newRow.REFPKEY = PKEY
						' AddRow puts the new child into the child table before it is returned to
						' the caller.
						tableFrom.AddRow(newRow)
						Return newRow
					End Get
				End Property

				''' <summary>
				''' Reads and writes the child's VALUEDB through _TAGS_USERDATAENIDBER_Row, so even
				''' a read creates the child row when it is missing.
				''' </summary>
				Public Property _TAGS_USERDATAENIDBER() As System.String
					Get
						Return _TAGS_USERDATAENIDBER_Row.VALUEDB
					End Get
					Set(ByVal value As System.String)
						' The child row is fetched, and created if absent, before the comparison.
						' Assigning a value equal to the current one therefore still leaves a
						' child row behind.
						Dim row = _TAGS_USERDATAENIDBER_Row
						' Only a changed value is written, and VALUE is kept equal to VALUEDB.
						' Setting "X" over "Y" makes both "X", while setting "X" over "X" writes
						' nothing.
						If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
							row.VALUEDB = value : row.VALUE = value
						End If
					End Set
				End Property

				''' <summary>
				''' Returns the child's VALUE, a separate column that the setter above keeps equal
				''' to VALUEDB.
				''' </summary>
				Public ReadOnly Property _TAGS_USERDATAENIDBER_DESC() As System.String
					Get
						Return _TAGS_USERDATAENIDBER_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' Same lookup-or-create pattern as _TAGS_USERDATAENIDBER_Row, applied to the
				''' context child table.
				''' </summary>
				Public ReadOnly Property _TAGS_TAGCONTEXT_Row() As _TAGS_TAGCONTEXTTable._TAGS_TAGCONTEXTRow
					Get
						Dim tableFrom As _TAGS_TAGCONTEXTTable = GetSafeChildTableProperties("_TAGS_TAGCONTEXT")
						Dim rows = tableFrom.IndexContainer.GetIndex(New ModelColumn() {tableFrom.REFPKEYColumn}).Rows(PKEY)
						If rows.Count <> 0 Then Return rows(0)
						Dim newRow As _TAGS_TAGCONTEXTTable._TAGS_TAGCONTEXTRow = tableFrom.NewRow()
						newRow.PKEY = Guid.NewGuid().ToString("N")
						newRow.REFPKEY = PKEY
						tableFrom.AddRow(newRow)
						Return newRow
					End Get
				End Property

				Public Property _TAGS_TAGCONTEXT() As System.String
					Get
						Return _TAGS_TAGCONTEXT_Row.VALUEDB
					End Get
					Set(ByVal value As System.String)
						Dim row = _TAGS_TAGCONTEXT_Row
						If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
							' A changed context value replaces VALUEDB and VALUE and clears VALUE1
							' and VALUE2, unlike the user-data setters, which clear nothing.
							' Changing "A" to "B" leaves VALUEDB and VALUE both "B" and the two
							' extra values Nothing.
							row.VALUEDB = value : row.VALUE = value : row.VALUE1 = Nothing : row.VALUE2 = Nothing
						End If
					End Set
				End Property

				''' <summary>
				''' The view's _TAGS_TAGCONTEXT_VALUE column reads this same VALUE column of the
				''' context child.
				''' </summary>
				Public ReadOnly Property _TAGS_TAGCONTEXT_DESC() As System.String
					Get
						Return _TAGS_TAGCONTEXT_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' Same lookup-or-create pattern, applied to the tag child table whose columns feed
				''' the view's Bezeichnung, ToolTip and _TagId.
				''' </summary>
				Public ReadOnly Property _TAGS_TAG_Row() As _TAGS_TAGTable._TAGS_TAGRow
					Get
						Dim tableFrom As _TAGS_TAGTable = GetSafeChildTableProperties("_TAGS_TAG")
						Dim rows = tableFrom.IndexContainer.GetIndex(New ModelColumn() {tableFrom.REFPKEYColumn}).Rows(PKEY)
						If rows.Count <> 0 Then Return rows(0)
						Dim newRow As _TAGS_TAGTable._TAGS_TAGRow = tableFrom.NewRow()
						newRow.PKEY = Guid.NewGuid().ToString("N")
						newRow.REFPKEY = PKEY
						tableFrom.AddRow(newRow)
						Return newRow
					End Get
				End Property

				Public Property _TAGS_TAG() As System.String
					Get
						' The view's _TagId column shows this same VALUEDB.
						Return _TAGS_TAG_Row.VALUEDB
					End Get
					Set(ByVal value As System.String)
						Dim row = _TAGS_TAG_Row
						If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
							' A changed tag writes VALUEDB and VALUE and clears only VALUE1, which
							' is the tooltip source in the view; the tag table has no VALUE2.
							row.VALUEDB = value : row.VALUE = value : row.VALUE1 = Nothing
						End If
					End Set
				End Property

				Public ReadOnly Property _TAGS_TAG_DESC() As System.String
					Get
						Return _TAGS_TAG_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' Same lookup-or-create pattern, applied to the second user-data child table.
				''' </summary>
				Public ReadOnly Property _TAGS_USERDATZUIDBER_Row() As _TAGS_USERDATZUIDBERTable._TAGS_USERDATZUIDBERRow
					Get
						Dim tableFrom As _TAGS_USERDATZUIDBERTable = GetSafeChildTableProperties("_TAGS_USERDATZUIDBER")
						Dim rows = tableFrom.IndexContainer.GetIndex(New ModelColumn() {tableFrom.REFPKEYColumn}).Rows(PKEY)
						If rows.Count <> 0 Then Return rows(0)
						Dim newRow As _TAGS_USERDATZUIDBERTable._TAGS_USERDATZUIDBERRow = tableFrom.NewRow()
						newRow.PKEY = Guid.NewGuid().ToString("N")
						newRow.REFPKEY = PKEY
						tableFrom.AddRow(newRow)
						Return newRow
					End Get
				End Property

				Public Property _TAGS_USERDATZUIDBER() As System.String
					Get
						Return _TAGS_USERDATZUIDBER_Row.VALUEDB
					End Get
					Set(ByVal value As System.String)
						Dim row = _TAGS_USERDATZUIDBER_Row
						If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
							' As in the first user-data setter, only VALUEDB and VALUE are
							' written, and only when the value differs.
							row.VALUEDB = value : row.VALUE = value
						End If
					End Set
				End Property

				Public ReadOnly Property _TAGS_USERDATZUIDBER_DESC() As System.String
					Get
						Return _TAGS_USERDATZUIDBER_Row.VALUE
					End Get
				End Property


			End Class


		End Class

		''' <summary>
		''' Child table of tag values, linked to assignment rows through REFPKEY. The assignment row
		''' uses the first tag row whose REFPKEY matches its PKEY. This table reports DB_VIEW and
		''' creates no child tables or relations of its own.
		''' </summary>
		Public Class _TAGS_TAGTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' IDX is the only Int32 column; every other column here is a string.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Int32)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			Public ReadOnly VALUE1Column As ModelColumn(Of String)

			''' <summary>
			''' Parameterless constructor for Clone; the other overload differs only in passing the
			''' parent table to the base constructor.
			''' </summary>
			Protected Sub New()
				MyBase.New("_TAGS_TAG")
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Int32)("IDX")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				VALUE1Column = New ModelColumn(Of String)("VALUE1")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Called from _TAGS_TAGSTable.CreateChildTables with the assignment table as parent.
			''' </summary>
			Public Sub New(ByVal parentTable As _TAGS_TAGSTable)
				MyBase.New("_TAGS_TAG", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Int32)("IDX")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				VALUE1Column = New ModelColumn(Of String)("VALUE1")
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New _TAGS_TAGTable())
			End Function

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
			''' As in the parent table, each new row is keyed by its RowIdentifier. Rows created by
			''' the assignment row's lookup getter then receive a Guid key instead.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New _TAGS_TAGRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(_TAGS_TAGRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.DB_VIEW
				End Get
			End Property

			''' <summary>
			''' Typed row whose properties read and write the columns of _TAGS_TAGTable after
			''' binding _container to that table.
			''' </summary>
			Public Class _TAGS_TAGRow
				Inherits ObroFen.Data.ModelRow

				Sub New(table As _TAGS_TAGTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As System.String
					Get
						Dim tbl As _TAGS_TAGTable = _container
						Return Me.Get(tbl.PKEYColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGTable = _container
						Me.Set(tbl.PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As System.String
					Get
						Dim tbl As _TAGS_TAGTable = _container
						Return Me.Get(tbl.REFPKEYColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGTable = _container
						Me.Set(tbl.REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX() As System.Int32
					Get
						Dim tbl As _TAGS_TAGTable = _container
						Return Me.Get(tbl.IDXColumn)
					End Get
					Set(ByVal value As System.Int32)
						Dim tbl As _TAGS_TAGTable = _container
						Me.Set(tbl.IDXColumn, value)
					End Set
				End Property

				Public Property VALUE() As System.String
					Get
						Dim tbl As _TAGS_TAGTable = _container
						Return Me.Get(tbl.VALUEColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGTable = _container
						Me.Set(tbl.VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As System.String
					Get
						Dim tbl As _TAGS_TAGTable = _container
						Return Me.Get(tbl.VALUEFICColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGTable = _container
						Me.Set(tbl.VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As System.String
					Get
						Dim tbl As _TAGS_TAGTable = _container
						Return Me.Get(tbl.VALUEQMODEColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGTable = _container
						Me.Set(tbl.VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As System.String
					Get
						Dim tbl As _TAGS_TAGTable = _container
						Return Me.Get(tbl.VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGTable = _container
						Me.Set(tbl.VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB is the stored tag value; the assignment row's _TAGS_TAG property returns
				''' it, and its setter compares against it.
				''' </summary>
				Public Property VALUEDB() As System.String
					Get
						Dim tbl As _TAGS_TAGTable = _container
						Return Me.Get(tbl.VALUEDBColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGTable = _container
						Me.Set(tbl.VALUEDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUE1 feeds the view's ToolTip column and is reset to Nothing by the assignment
				''' row whenever the tag value changes.
				''' </summary>
				Public Property VALUE1() As System.String
					Get
						Dim tbl As _TAGS_TAGTable = _container
						Return Me.Get(tbl.VALUE1Column)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGTable = _container
						Me.Set(tbl.VALUE1Column, value)
					End Set
				End Property

			End Class


		End Class

		''' <summary>
		''' Child table of context values, shaped like the tag table plus a VALUE2 column, which the
		''' context setter clears together with VALUE1.
		''' </summary>
		Public Class _TAGS_TAGCONTEXTTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Int32)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			Public ReadOnly VALUE1Column As ModelColumn(Of String)
			Public ReadOnly VALUE2Column As ModelColumn(Of String)

			Protected Sub New()
				MyBase.New("_TAGS_TAGCONTEXT")
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Int32)("IDX")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				VALUE1Column = New ModelColumn(Of String)("VALUE1")
				VALUE2Column = New ModelColumn(Of String)("VALUE2")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Created by _TAGS_TAGSTable.CreateChildTables; it builds its columns and adds no
			''' relations.
			''' </summary>
			Public Sub New(ByVal parentTable As _TAGS_TAGSTable)
				MyBase.New("_TAGS_TAGCONTEXT", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Int32)("IDX")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				VALUE1Column = New ModelColumn(Of String)("VALUE1")
				VALUE2Column = New ModelColumn(Of String)("VALUE2")
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New _TAGS_TAGCONTEXTTable())
			End Function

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
				Columns.Add(VALUE2Column)
			End Sub

			''' <summary>
			''' Same RowIdentifier keying as the other tables in this class.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New _TAGS_TAGCONTEXTRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(_TAGS_TAGCONTEXTRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.DB_VIEW
				End Get
			End Property

			''' <summary>
			''' Typed row for the context table. The assignment row's _TAGS_TAGCONTEXT setter writes
			''' its VALUEDB, VALUE, VALUE1 and VALUE2.
			''' </summary>
			Public Class _TAGS_TAGCONTEXTRow
				Inherits ObroFen.Data.ModelRow

				Sub New(table As _TAGS_TAGCONTEXTTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As System.String
					Get
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Return Me.Get(tbl.PKEYColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Me.Set(tbl.PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As System.String
					Get
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Return Me.Get(tbl.REFPKEYColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Me.Set(tbl.REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX() As System.Int32
					Get
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Return Me.Get(tbl.IDXColumn)
					End Get
					Set(ByVal value As System.Int32)
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Me.Set(tbl.IDXColumn, value)
					End Set
				End Property

				Public Property VALUE() As System.String
					Get
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Return Me.Get(tbl.VALUEColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Me.Set(tbl.VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As System.String
					Get
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Return Me.Get(tbl.VALUEFICColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Me.Set(tbl.VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As System.String
					Get
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Return Me.Get(tbl.VALUEQMODEColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Me.Set(tbl.VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As System.String
					Get
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Return Me.Get(tbl.VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Me.Set(tbl.VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB() As System.String
					Get
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Return Me.Get(tbl.VALUEDBColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Me.Set(tbl.VALUEDBColumn, value)
					End Set
				End Property

				Public Property VALUE1() As System.String
					Get
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Return Me.Get(tbl.VALUE1Column)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Me.Set(tbl.VALUE1Column, value)
					End Set
				End Property

				''' <summary>
				''' Of the assignment row's setters, only _TAGS_TAGCONTEXT touches VALUE2, and it
				''' only sets it to Nothing.
				''' </summary>
				Public Property VALUE2() As System.String
					Get
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Return Me.Get(tbl.VALUE2Column)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_TAGCONTEXTTable = _container
						Me.Set(tbl.VALUE2Column, value)
					End Set
				End Property

			End Class


		End Class

		''' <summary>
		''' First user-data child table: an ID group and a VALUE group of five columns each, besides
		''' PKEY, REFPKEY and IDX. The assignment row reads and writes only VALUEDB and VALUE here.
		''' </summary>
		Public Class _TAGS_USERDATAENIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Int32)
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

			Protected Sub New()
				MyBase.New("_TAGS_USERDATAENIDBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Int32)("IDX")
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
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Created from CreateChildTables, with the assignment table passed to the base
			''' constructor as parent.
			''' </summary>
			Public Sub New(ByVal parentTable As _TAGS_TAGSTable)
				MyBase.New("_TAGS_USERDATAENIDBER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Int32)("IDX")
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
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New _TAGS_USERDATAENIDBERTable())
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
			''' Same RowIdentifier keying as the other tables in this class.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New _TAGS_USERDATAENIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(_TAGS_USERDATAENIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.DB_VIEW
				End Get
			End Property

			''' <summary>
			''' Typed row for the first user-data table; each property binds _container to
			''' _TAGS_USERDATAENIDBERTable.
			''' </summary>
			Public Class _TAGS_USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow

				Sub New(table As _TAGS_USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As System.String
					Get
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Return Me.Get(tbl.PKEYColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Me.Set(tbl.PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As System.String
					Get
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Return Me.Get(tbl.REFPKEYColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Me.Set(tbl.REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX() As System.Int32
					Get
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Return Me.Get(tbl.IDXColumn)
					End Get
					Set(ByVal value As System.Int32)
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Me.Set(tbl.IDXColumn, value)
					End Set
				End Property

				Public Property ID() As System.String
					Get
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Return Me.Get(tbl.IDColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Me.Set(tbl.IDColumn, value)
					End Set
				End Property

				Public Property IDFIC() As System.String
					Get
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Return Me.Get(tbl.IDFICColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Me.Set(tbl.IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE() As System.String
					Get
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Return Me.Get(tbl.IDQMODEColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Me.Set(tbl.IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM() As System.String
					Get
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Return Me.Get(tbl.IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Me.Set(tbl.IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' IDDB pairs with ID the way VALUEDB pairs with VALUE, but none of the assignment
				''' row's setters writes the ID columns.
				''' </summary>
				Public Property IDDB() As System.String
					Get
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Return Me.Get(tbl.IDDBColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Me.Set(tbl.IDDBColumn, value)
					End Set
				End Property

				Public Property VALUE() As System.String
					Get
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Return Me.Get(tbl.VALUEColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Me.Set(tbl.VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As System.String
					Get
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Return Me.Get(tbl.VALUEFICColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Me.Set(tbl.VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As System.String
					Get
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Return Me.Get(tbl.VALUEQMODEColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Me.Set(tbl.VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As System.String
					Get
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Return Me.Get(tbl.VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Me.Set(tbl.VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB() As System.String
					Get
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Return Me.Get(tbl.VALUEDBColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATAENIDBERTable = _container
						Me.Set(tbl.VALUEDBColumn, value)
					End Set
				End Property

			End Class


		End Class

		''' <summary>
		''' Second user-data child table, with the same thirteen columns as the first under its own
		''' name. The relation TAGS_USERDATZUIDBER links it to the assignment table.
		''' </summary>
		Public Class _TAGS_USERDATZUIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Int32)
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

			Protected Sub New()
				MyBase.New("_TAGS_USERDATZUIDBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Int32)("IDX")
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
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Built from CreateChildTables as the last of the four children.
			''' </summary>
			Public Sub New(ByVal parentTable As _TAGS_TAGSTable)
				MyBase.New("_TAGS_USERDATZUIDBER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Int32)("IDX")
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
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New _TAGS_USERDATZUIDBERTable())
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
			''' Same RowIdentifier keying as the other tables in this class.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New _TAGS_USERDATZUIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(_TAGS_USERDATZUIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.DB_VIEW
				End Get
			End Property

			''' <summary>
			''' Typed row for the second user-data table; each property binds _container to
			''' _TAGS_USERDATZUIDBERTable.
			''' </summary>
			Public Class _TAGS_USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow

				Sub New(table As _TAGS_USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As System.String
					Get
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Return Me.Get(tbl.PKEYColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Me.Set(tbl.PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As System.String
					Get
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Return Me.Get(tbl.REFPKEYColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Me.Set(tbl.REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX() As System.Int32
					Get
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Return Me.Get(tbl.IDXColumn)
					End Get
					Set(ByVal value As System.Int32)
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Me.Set(tbl.IDXColumn, value)
					End Set
				End Property

				Public Property ID() As System.String
					Get
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Return Me.Get(tbl.IDColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Me.Set(tbl.IDColumn, value)
					End Set
				End Property

				Public Property IDFIC() As System.String
					Get
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Return Me.Get(tbl.IDFICColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Me.Set(tbl.IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE() As System.String
					Get
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Return Me.Get(tbl.IDQMODEColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Me.Set(tbl.IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM() As System.String
					Get
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Return Me.Get(tbl.IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Me.Set(tbl.IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property IDDB() As System.String
					Get
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Return Me.Get(tbl.IDDBColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Me.Set(tbl.IDDBColumn, value)
					End Set
				End Property

				Public Property VALUE() As System.String
					Get
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Return Me.Get(tbl.VALUEColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Me.Set(tbl.VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As System.String
					Get
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Return Me.Get(tbl.VALUEFICColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Me.Set(tbl.VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As System.String
					Get
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Return Me.Get(tbl.VALUEQMODEColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Me.Set(tbl.VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As System.String
					Get
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Return Me.Get(tbl.VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Me.Set(tbl.VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB is what the assignment row's _TAGS_USERDATZUIDBER property returns and
				''' compares on before writing.
				''' </summary>
				Public Property VALUEDB() As System.String
					Get
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Return Me.Get(tbl.VALUEDBColumn)
					End Get
					Set(ByVal value As System.String)
						Dim tbl As _TAGS_USERDATZUIDBERTable = _container
						Me.Set(tbl.VALUEDBColumn, value)
					End Set
				End Property

			End Class


		End Class

		Partial Public Class _TAGS_TAGSRowView
			Inherits ModelRowView

			''' <summary>
			''' Row view of _TAGS_TAGSView. Each property binds _container to the view and reads or
			''' writes one view column. The DisplayName attribute supplies the label that components
			''' honouring it show instead of the property name.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("BEZEICHNUNG")> _
			Public Property _TAGS_TAGS_BEZEICHNUNG() As String
				Get
					Dim tbl As _TAGS_TAGSView = _container
					Return Me.Get(tbl._TAGS_TAGS_BEZEICHNUNGColumn)
				End Get
				Set(ByVal value As String)
					Dim tbl As _TAGS_TAGSView = _container
					Me.Set(tbl._TAGS_TAGS_BEZEICHNUNGColumn, value)
				End Set
			End Property

			''' <summary>
			''' This is the assignment row's own key, the value that its child rows carry in
			''' REFPKEY.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("PKEY")> _
			Public Property _TAGS_TAGS_PKEY() As String
				Get
					Dim tbl As _TAGS_TAGSView = _container
					Return Me.Get(tbl._TAGS_TAGS_PKEYColumn)
				End Get
				Set(ByVal value As String)
					Dim tbl As _TAGS_TAGSView = _container
					Me.Set(tbl._TAGS_TAGS_PKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' TAGPKEY is passed straight through from the assignment table; no code in this class
			''' derives it from the tag child.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("TAGPKEY")> _
			Public Property _TAGS_TAGS_TAGPKEY() As String
				Get
					Dim tbl As _TAGS_TAGSView = _container
					Return Me.Get(tbl._TAGS_TAGS_TAGPKEYColumn)
				End Get
				Set(ByVal value As String)
					Dim tbl As _TAGS_TAGSView = _container
					Me.Set(tbl._TAGS_TAGS_TAGPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Bezeichnung goes through the view's BezeichnungColumn, which is the tag child's
			''' VALUE. The assignment table's BEZEICHNUNG is exposed separately as
			''' _TAGS_TAGS_BEZEICHNUNG above.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("Bezeichnung")> _
			Public Property Bezeichnung() As String
				Get
					Dim tbl As _TAGS_TAGSView = _container
					Return Me.Get(tbl.BezeichnungColumn)
				End Get
				Set(ByVal value As String)
					Dim tbl As _TAGS_TAGSView = _container
					Me.Set(tbl.BezeichnungColumn, value)
				End Set
			End Property

			''' <summary>
			''' ToolTip likewise reads the tag child's VALUE1, not the assignment table's own
			''' ToolTip column.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("ToolTip")> _
			Public Property ToolTip() As String
				Get
					Dim tbl As _TAGS_TAGSView = _container
					Return Me.Get(tbl.ToolTipColumn)
				End Get
				Set(ByVal value As String)
					Dim tbl As _TAGS_TAGSView = _container
					Me.Set(tbl.ToolTipColumn, value)
				End Set
			End Property

			''' <summary>
			''' _TagId is the tag child's VALUEDB, the same value that the assignment row's
			''' _TAGS_TAG property returns.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("_TagId")> _
			Public Property _TagId() As String
				Get
					Dim tbl As _TAGS_TAGSView = _container
					Return Me.Get(tbl._TagIdColumn)
				End Get
				Set(ByVal value As String)
					Dim tbl As _TAGS_TAGSView = _container
					Me.Set(tbl._TagIdColumn, value)
				End Set
			End Property

			''' <summary>
			''' The display names follow the assignment row's naming: the VALUE column is labelled
			''' _TAGS_TAGCONTEXT_DESC and the VALUEDB column _TAGS_TAGCONTEXT, matching the row
			''' properties that return them.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("_TAGS_TAGCONTEXT_DESC")> _
			Public Property _TAGS_TAGCONTEXT_VALUE() As String
				Get
					Dim tbl As _TAGS_TAGSView = _container
					Return Me.Get(tbl._TAGS_TAGCONTEXT_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Dim tbl As _TAGS_TAGSView = _container
					Me.Set(tbl._TAGS_TAGCONTEXT_VALUEColumn, value)
				End Set
			End Property

			''' <summary>
			''' A write here goes through the view column and does not call the assignment row's
			''' _TAGS_TAGCONTEXT setter. That setter is where VALUE is kept equal to VALUEDB and
			''' VALUE1 and VALUE2 are cleared.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("_TAGS_TAGCONTEXT")> _
			Public Property _TAGS_TAGCONTEXT_VALUEDB() As String
				Get
					Dim tbl As _TAGS_TAGSView = _container
					Return Me.Get(tbl._TAGS_TAGCONTEXT_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Dim tbl As _TAGS_TAGSView = _container
					Me.Set(tbl._TAGS_TAGCONTEXT_VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

End Namespace
