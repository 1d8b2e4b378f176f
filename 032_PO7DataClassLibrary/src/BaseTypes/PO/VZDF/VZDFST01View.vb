' Defines a view that exposes three columns (IDKEY, BEZEICHNUNG, TOOLTIP) of a nine-column
' sub-table, plus the typed table, row and row-view classes behind it. The table creates its
' column objects in its constructor, registers them in a fixed order, and assigns every new row a
' primary key taken from its row identifier. CreateView picks one of the view's constructors by
' the runtime type of the parent row. The view's CreateColumns finds the table under the key
' "VZDFST01" in _tables and wraps three of its columns. The row-view properties read and write
' through those wrapped columns, so they depend on CreateColumns having run.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports PO7DataClassLibrary.BaseTypes.PO.VZDF.VZDFView

Namespace BaseTypes.PO.VZDF

	Partial Public Class VZDFST01View
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' These fields stay Nothing until CreateColumns assigns them, and the read-only properties
		''' below return them as they are.
		''' </summary>
		Protected _VZDFST01_IDKEYColumn As ModelColumn(Of String, String)
		Protected _VZDFST01_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Protected _VZDFST01_TOOLTIPColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Builds a top-level view directly over the given table, with no parent row or relation.
		''' </summary>
		Public Sub New(mt As VZDFST01Table)
			MyBase.New("VZDF_VZDFST01", mt)
		End Sub

		''' <summary>
		''' The four parent constructors differ only in the parent's type. Each passes the same view
		''' name, the parent row and the relation to the base, and CreateView chooses among them.
		''' </summary>
		Public Sub New(parentRow As VZDFView.VZDFRowView, relation As ModelRelation)
			MyBase.New("VZDF_VZDFST01", parentRow, relation)
		End Sub

		Public Sub New(parentRow As VZDFView.VZDFTable.VZDFRow, relation As ModelRelation)
			MyBase.New("VZDF_VZDFST01", parentRow, relation)
		End Sub

		''' <summary>
		''' A VZDFST01RowView or VZDFST01Row can also be the parent, so a view of this kind can be
		''' nested under a row of its own kind.
		''' </summary>
		Public Sub New(parentRow As VZDFST01RowView, relation As ModelRelation)
			MyBase.New("VZDF_VZDFST01", parentRow, relation)
		End Sub

		Public Sub New(parentRow As VZDFST01Table.VZDFST01Row, relation As ModelRelation)
			MyBase.New("VZDF_VZDFST01", parentRow, relation)
		End Sub

		''' <summary>
		''' DirectCast throws InvalidCastException if the "VZDFST01" entry is a different table
		''' type. PKEY, the REFPKEY columns, IDX and the user-data columns are not wrapped, so they
		''' cannot be reached through this view's columns. Each wrapper gets a filter array with
		''' upper bound -1, which means it has no elements.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim tbl As VZDFST01Table = DirectCast(_tables.Value("VZDFST01"), VZDFST01Table)
			_VZDFST01_IDKEYColumn = New ModelColumn(Of String, String)("VZDFST01_IDKEY", tbl.IDKEYColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
			Columns.Add(_VZDFST01_IDKEYColumn)
			_VZDFST01_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("VZDFST01_BEZEICHNUNG", tbl.BEZEICHNUNGColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
			Columns.Add(_VZDFST01_BEZEICHNUNGColumn)
			_VZDFST01_TOOLTIPColumn = New ModelColumn(Of String, String)("VZDFST01_TOOLTIP", tbl.TOOLTIPColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
			Columns.Add(_VZDFST01_TOOLTIPColumn)
		End Sub

		Public ReadOnly Property VZDFST01_IDKEYColumn As ModelColumn(Of String, String)
			Get
				Return _VZDFST01_IDKEYColumn
			End Get
		End Property

		Public ReadOnly Property VZDFST01_BEZEICHNUNGColumn As ModelColumn(Of String, String)
			Get
				Return _VZDFST01_BEZEICHNUNGColumn
			End Get
		End Property

		Public ReadOnly Property VZDFST01_TOOLTIPColumn As ModelColumn(Of String, String)
			Get
				Return _VZDFST01_TOOLTIPColumn
			End Get
		End Property


		''' <summary>
		''' The cast throws if the base hands over an inner row that is not a VZDFST01Row.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New VZDFST01RowView(Me, CType(innerRow, VZDFST01Table.VZDFST01Row))
		End Function


		''' <summary>
		''' Must agree with the row type that NewRow creates, VZDFST01RowView.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(VZDFST01RowView)
			End Get
		End Property



		Public Class VZDFST01Table
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
			Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Int32)
			Public ReadOnly IDKEYColumn As ModelColumn(Of String)
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
			Public ReadOnly TOOLTIPColumn As ModelColumn(Of String)

			Protected Sub New()
				MyBase.New("VZDFST01")
				' Only PKEY is flagged as the primary key. IDX is created with the default 0,
				' while every string column is created with Nothing.
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {}) With {.IsPKey = True}
				USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter(-1) {})
				USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter(-1) {})
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter(-1) {})
				REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter(-1) {})
				IDXColumn = New ModelColumn(Of Int32)("IDX", 0, New ModelColumnFilter(-1) {})
				IDKEYColumn = New ModelColumn(Of String)("IDKEY", Nothing, New ModelColumnFilter(-1) {})
				BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter(-1) {})
				TOOLTIPColumn = New ModelColumn(Of String)("TOOLTIP", Nothing, New ModelColumnFilter(-1) {})
				' AddColumns must run after every column field is assigned, or it would add
				' Nothing entries. InitClass runs last, once the columns are registered.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Repeats the column setup of the protected constructor, so any column added to one
			''' constructor must be added to the other as well.
			''' </summary>
			Public Sub New(parentTable As VZDFView.VZDFTable)
				MyBase.New("VZDFST01", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter(-1) {}) With {.IsPKey = True}
				USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter(-1) {})
				USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter(-1) {})
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter(-1) {})
				REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter(-1) {})
				IDXColumn = New ModelColumn(Of Int32)("IDX", 0, New ModelColumnFilter(-1) {})
				IDKEYColumn = New ModelColumn(Of String)("IDKEY", Nothing, New ModelColumnFilter(-1) {})
				BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter(-1) {})
				TOOLTIPColumn = New ModelColumn(Of String)("TOOLTIP", Nothing, New ModelColumnFilter(-1) {})
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Starts from a new table without a parent, using the protected constructor, and
			''' leaves the copying of state to InitClone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New VZDFST01Table())
			End Function

			''' <summary>
			''' The order of these calls fixes each column's position in Columns: PKEY is at 0, IDX
			''' at 5 and TOOLTIP at 8.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(USERDATZUIDBERColumn)
				Columns.Add(USERDATAENIDBERColumn)
				Columns.Add(REFPKEYColumn)
				Columns.Add(REFPKEYMAINColumn)
				Columns.Add(IDXColumn)
				Columns.Add(IDKEYColumn)
				Columns.Add(BEZEICHNUNGColumn)
				Columns.Add(TOOLTIPColumn)
			End Sub

			''' <summary>
			''' Tests the parent in order: Nothing gives a top-level view, then come the two VZDF
			''' types, then the two VZDFST01 types. Any other parent type falls through to the base
			''' implementation. For example, a VZDFST01Row parent fails the first four tests and
			''' takes the fifth branch.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Return If(parentRow Is Nothing, New VZDFST01View(Me),
				If(TypeOf parentRow Is VZDFView.VZDFRowView, New VZDFST01View(DirectCast(parentRow, VZDFView.VZDFRowView), parentRelation),
				If(TypeOf parentRow Is VZDFView.VZDFTable.VZDFRow, New VZDFST01View(DirectCast(parentRow, VZDFView.VZDFTable.VZDFRow), parentRelation),
				If(TypeOf parentRow Is VZDFST01RowView, New VZDFST01View(DirectCast(parentRow, VZDFST01RowView), parentRelation),
				If(TypeOf parentRow Is VZDFST01Table.VZDFST01Row, New VZDFST01View(DirectCast(parentRow, VZDFST01Table.VZDFST01Row), parentRelation), MyBase.CreateView(parentRelation, parentRow))))))
			End Function

			''' <summary>
			''' Writes the row's RowIdentifier into the primary-key column, so a row from NewRow
			''' already has a key before any caller sets PKEY.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier

				Return result
			End Function

			''' <summary>
			''' Every row created here goes through InitRow, which is how it receives its key.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New VZDFST01Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(VZDFST01Row)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					' Reported as a sub-table, which matches the public constructor that takes a
					' parent VZDFTable.
					Return PatConstants.enumTableKind.SubTable
				End Get
			End Property

			''' <summary>
			''' Each property casts _container to VZDFST01Table and gets or sets the value through
			''' the matching public column field, so a row whose container is another table type
			''' throws on access.
			''' </summary>
			Public Class VZDFST01Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As VZDFST01Table)
					MyBase.New(table)
				End Sub


				Public Overloads Property PKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, VZDFST01Table).PKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VZDFST01Table).PKEYColumn, value)
					End Set
				End Property

				Public Overloads Property USERDATZUIDBER As String
					Get
						Return [Get](Of String)(DirectCast(_container, VZDFST01Table).USERDATZUIDBERColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VZDFST01Table).USERDATZUIDBERColumn, value)
					End Set
				End Property

				Public Overloads Property USERDATAENIDBER As String
					Get
						Return [Get](Of String)(DirectCast(_container, VZDFST01Table).USERDATAENIDBERColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VZDFST01Table).USERDATAENIDBERColumn, value)
					End Set
				End Property

				Public Overloads Property REFPKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, VZDFST01Table).REFPKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VZDFST01Table).REFPKEYColumn, value)
					End Set
				End Property

				Public Overloads Property REFPKEYMAIN As String
					Get
						Return [Get](Of String)(DirectCast(_container, VZDFST01Table).REFPKEYMAINColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VZDFST01Table).REFPKEYMAINColumn, value)
					End Set
				End Property

				''' <summary>
				''' IDX is the only Int32 property here. Its column was created with the default 0,
				''' whereas the string columns were created with Nothing.
				''' </summary>
				Public Overloads Property IDX As Int32
					Get
						Return [Get](Of Int32)(DirectCast(_container, VZDFST01Table).IDXColumn)
					End Get
					Set
						[Set](Of Int32)(DirectCast(_container, VZDFST01Table).IDXColumn, value)
					End Set
				End Property

				Public Overloads Property IDKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, VZDFST01Table).IDKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VZDFST01Table).IDKEYColumn, value)
					End Set
				End Property

				Public Overloads Property BEZEICHNUNG As String
					Get
						Return [Get](Of String)(DirectCast(_container, VZDFST01Table).BEZEICHNUNGColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VZDFST01Table).BEZEICHNUNGColumn, value)
					End Set
				End Property

				Public Overloads Property TOOLTIP As String
					Get
						Return [Get](Of String)(DirectCast(_container, VZDFST01Table).TOOLTIPColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VZDFST01Table).TOOLTIPColumn, value)
					End Set
				End Property

			End Class

		End Class

		Partial Public Class VZDFST01RowView
			Inherits ModelRowView

			''' <summary>
			''' The row-view properties go through the view's wrapped columns, not through the table
			''' columns. DisplayName drops the VZDFST01_ prefix, so component-model consumers such
			''' as bound grids show the plain column name.
			''' </summary>
			<System.ComponentModel.DisplayName("IDKEY")> _
			Public Overloads Property VZDFST01_IDKEY As String
				Get
					' The DirectCast requires the container to be a VZDFST01View. The column
					' property returns Nothing if CreateColumns has not assigned it yet.
					Return [Get](Of String)(DirectCast(_container, VZDFST01View).VZDFST01_IDKEYColumn)
				End Get
				Set
					[Set](Of String)(DirectCast(_container, VZDFST01View).VZDFST01_IDKEYColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("BEZEICHNUNG")> _
			Public Overloads Property VZDFST01_BEZEICHNUNG As String
				Get
					Return [Get](Of String)(DirectCast(_container, VZDFST01View).VZDFST01_BEZEICHNUNGColumn)
				End Get
				Set
					[Set](Of String)(DirectCast(_container, VZDFST01View).VZDFST01_BEZEICHNUNGColumn, value)
				End Set
			End Property

			''' <summary>
			''' TOOLTIP follows the same pattern as the other two, reading and writing through the
			''' view column rather than through the table's TOOLTIPColumn.
			''' </summary>
			<System.ComponentModel.DisplayName("TOOLTIP")> _
			Public Overloads Property VZDFST01_TOOLTIP As String
				Get
					Return [Get](Of String)(DirectCast(_container, VZDFST01View).VZDFST01_TOOLTIPColumn)
				End Get
				Set
					[Set](Of String)(DirectCast(_container, VZDFST01View).VZDFST01_TOOLTIPColumn, value)
				End Set
			End Property

		End Class

	End Class


End Namespace
