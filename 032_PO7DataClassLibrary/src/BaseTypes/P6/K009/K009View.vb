' Exposes one table of ten columns (a string key, four DateTime columns and five other string
' columns) through two layers. K009Table holds the stored columns, and K009Row reads and writes
' them. K009View wraps that table and republishes each column under a "K009_" prefixed name, which
' K009RowView binds to. A view is built over a new K009Table for a document, over a given table,
' or as a child of a parent row through a relation. CreateColumns must bind the view columns
' before any K009RowView accessor runs. New rows come from K009Table.NewRow, and the view wraps
' each inner row through its own NewRow.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.ComponentModel
Imports ObroFen.Base
Imports ObroFen.Data
Imports ObroFen.Data.Interfaces
Imports ObroFen.Data.Specialized

Imports PatConstants

Namespace BaseTypes.P6.K009


	Public Class K009View
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' View-side columns, each pairing a prefixed name with one K009Table column. All of them
		''' stay Nothing until CreateColumns assigns them, so the public *Column properties and
		''' every K009RowView accessor depend on that call having run first.
		''' </summary>
		Protected _K009_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
		Protected _K009_DATUMÄN1Column As Generic.ModelColumn(Of DateTime, DateTime)
		Protected _K009_DATUMÄN2Column As Generic.ModelColumn(Of DateTime, DateTime)
		Protected _K009_DATUMÄN3Column As Generic.ModelColumn(Of DateTime, DateTime)
		Protected _K009_DATUMZUColumn As Generic.ModelColumn(Of DateTime, DateTime)
		Protected _K009_PKEYColumn As Generic.ModelColumn(Of String, String)
		Protected _K009_USERÄN1Column As Generic.ModelColumn(Of String, String)
		Protected _K009_USERÄN2Column As Generic.ModelColumn(Of String, String)
		Protected _K009_USERÄN3Column As Generic.ModelColumn(Of String, String)
		Protected _K009_USERZUColumn As Generic.ModelColumn(Of String, String)

		'MainTable
		Public Sub New(document As K009Document)
			' Builds a new K009Table tied to the document and passes it to the table constructor,
			' so the table the view reads is the one created here.
			MyClass.New(New K009Table(document))
		End Sub

		Public Sub New(mt As K009Table)
			' Registers the table under the name "K009". CreateColumns looks it up in _tables by
			' this same key, so the two strings must stay equal or the lookup fails.
			MyBase.New("K009", mt)
		End Sub

		'ChildTable
		Public Sub New(parentRow As K009RowView, relation As ModelRelation)
			' Child-view constructors use the same "K009" name and pass the relation through
			' unchanged. The parent is given either as a row view here or as a raw K009Row in the
			' next overload.
			MyBase.New("K009", parentRow, relation)
		End Sub

		Public Sub New(parentRow As K009Table.K009Row, relation As ModelRelation)
			MyBase.New("K009", parentRow, relation)
		End Sub

		Protected Overrides Sub CreateColumns()
			' The table is fetched by its registered name rather than from a constructor argument,
			' so one path serves main and child views alike. DirectCast throws
			' InvalidCastException if the entry under "K009" is not a K009Table.
			Dim t As K009Table = DirectCast(_tables.Value("K009"), K009Table)

			' Each view column is named "K009_" plus the table column name and is bound to that
			' table column, so a read through the view reaches the same stored value as the row
			' property. Columns are added here alphabetically by name, while AddColumns adds the
			' table's columns with the key first.
			_K009_BEZEICHNUNGColumn = New Generic.ModelColumn(Of String, String)("K009_BEZEICHNUNG", t.BEZEICHNUNGColumn)
			Columns.Add(_K009_BEZEICHNUNGColumn)
			_K009_DATUMÄN1Column = New Generic.ModelColumn(Of DateTime, DateTime)("K009_DATUMÄN1", t.DATUMÄN1Column)
			Columns.Add(_K009_DATUMÄN1Column)
			_K009_DATUMÄN2Column = New Generic.ModelColumn(Of DateTime, DateTime)("K009_DATUMÄN2", t.DATUMÄN2Column)
			Columns.Add(_K009_DATUMÄN2Column)
			_K009_DATUMÄN3Column = New Generic.ModelColumn(Of DateTime, DateTime)("K009_DATUMÄN3", t.DATUMÄN3Column)
			Columns.Add(_K009_DATUMÄN3Column)
			_K009_DATUMZUColumn = New Generic.ModelColumn(Of DateTime, DateTime)("K009_DATUMZU", t.DATUMZUColumn)
			Columns.Add(_K009_DATUMZUColumn)
			_K009_PKEYColumn = New Generic.ModelColumn(Of String, String)("K009_PKEY", t.PKEYColumn)
			Columns.Add(_K009_PKEYColumn)
			_K009_USERÄN1Column = New Generic.ModelColumn(Of String, String)("K009_USERÄN1", t.USERÄN1Column)
			Columns.Add(_K009_USERÄN1Column)
			_K009_USERÄN2Column = New Generic.ModelColumn(Of String, String)("K009_USERÄN2", t.USERÄN2Column)
			Columns.Add(_K009_USERÄN2Column)
			_K009_USERÄN3Column = New Generic.ModelColumn(Of String, String)("K009_USERÄN3", t.USERÄN3Column)
			Columns.Add(_K009_USERÄN3Column)
			_K009_USERZUColumn = New Generic.ModelColumn(Of String, String)("K009_USERZU", t.USERZUColumn)
			Columns.Add(_K009_USERZUColumn)

		End Sub

		Public ReadOnly Property K009_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
			Get
				Return _K009_BEZEICHNUNGColumn
			End Get
		End Property
		Public ReadOnly Property K009_DATUMÄN1Column As Generic.ModelColumn(Of DateTime, DateTime)
			Get
				Return _K009_DATUMÄN1Column
			End Get
		End Property
		Public ReadOnly Property K009_DATUMÄN2Column As Generic.ModelColumn(Of DateTime, DateTime)
			Get
				Return _K009_DATUMÄN2Column
			End Get
		End Property
		Public ReadOnly Property K009_DATUMÄN3Column As Generic.ModelColumn(Of DateTime, DateTime)
			Get
				Return _K009_DATUMÄN3Column
			End Get
		End Property
		Public ReadOnly Property K009_DATUMZUColumn As Generic.ModelColumn(Of DateTime, DateTime)
			Get
				Return _K009_DATUMZUColumn
			End Get
		End Property
		Public ReadOnly Property K009_PKEYColumn As Generic.ModelColumn(Of String, String)
			Get
				Return _K009_PKEYColumn
			End Get
		End Property
		Public ReadOnly Property K009_USERÄN1Column As Generic.ModelColumn(Of String, String)
			Get
				Return _K009_USERÄN1Column
			End Get
		End Property
		Public ReadOnly Property K009_USERÄN2Column As Generic.ModelColumn(Of String, String)
			Get
				Return _K009_USERÄN2Column
			End Get
		End Property
		Public ReadOnly Property K009_USERÄN3Column As Generic.ModelColumn(Of String, String)
			Get
				Return _K009_USERÄN3Column
			End Get
		End Property
		Public ReadOnly Property K009_USERZUColumn As Generic.ModelColumn(Of String, String)
			Get
				Return _K009_USERZUColumn
			End Get
		End Property

		''' <summary>
		''' Wraps an inner row in a K009RowView tied to this view. The cast demands a K009Row, so an
		''' inner row from any other table type throws InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New K009RowView(Me, DirectCast(innerRow, K009Table.K009Row))
		End Function

		''' <summary>
		''' Reports K009RowView, the type NewRow builds.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(K009RowView)
			End Get
		End Property

		''' <summary>
		''' The columns are instance fields created with each table, so every K009Table, clones
		''' included, has its own column objects.
		''' </summary>
		Public Class K009Table
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' PKEY carries the primary-key flag. String columns default to Nothing and DateTime
			''' columns to DateTime.MinValue, so an unset date reads as MinValue because DateTime
			''' cannot hold Nothing.
			''' </summary>
			Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly DATUMÄN1Column As New Generic.ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue)
			Public ReadOnly USERÄN1Column As New Generic.ModelColumn(Of String)("USERÄN1", Nothing)
			Public ReadOnly DATUMÄN2Column As New Generic.ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue)
			Public ReadOnly USERÄN2Column As New Generic.ModelColumn(Of String)("USERÄN2", Nothing)
			Public ReadOnly DATUMÄN3Column As New Generic.ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue)
			Public ReadOnly USERÄN3Column As New Generic.ModelColumn(Of String)("USERÄN3", Nothing)
			Public ReadOnly DATUMZUColumn As New Generic.ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue)
			Public ReadOnly USERZUColumn As New Generic.ModelColumn(Of String)("USERZU", Nothing)
			Public ReadOnly BEZEICHNUNGColumn As New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)

			''' <summary>
			''' This document-less constructor is used by Clone. Both constructors run AddColumns
			''' before InitClass, so Columns is complete by the time InitClass runs.
			''' </summary>
			Protected Sub New()
				MyBase.New("K009")
				AddColumns()
				InitClass()
			End Sub

			Public Sub New(document As K009Document)
				MyBase.New("K009", document)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' InitClone receives a table from the protected constructor, which already has its
				' columns but no document.
				Return InitClone(New K009Table())
			End Function

			''' <summary>
			''' Adds the key column first, then the DATUM and USER columns in alternating order,
			''' then BEZEICHNUNG.
			''' </summary>
			Protected Overloads Sub AddColumns()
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
			''' Builds the view through the table constructor of K009View, handing over only this
			''' table.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Return New K009View(Me)
			End Function

			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Writes initialPrimaryKeyValue into the key column and returns the same row, so
				' NewRow can return the call's result directly.
				result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' Every row built here passes through InitRow, so it starts with
				' initialPrimaryKeyValue in PKEY instead of the column default.
				Return InitRow(New K009Row(Me))
			End Function


			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(K009Row)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.Q
				End Get
			End Property

			''' <summary>
			''' Each property locates its column by casting _container to K009Table and reads or
			''' writes through that column object. A row whose container is not a K009Table throws
			''' on any property access.
			''' </summary>
			Public Class K009Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As K009Table)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						' Because the column is taken from the owning table instance, rows of a
						' cloned table go through the clone's own column objects.
						Return [Get](Of String)(DirectCast(_container, K009Table).PKEYColumn)
					End Get
					Set(Value As String)
						[Set](Of String)(DirectCast(_container, K009Table).PKEYColumn, Value)
					End Set
				End Property
				Public Property DATUMÄN1() As DateTime
					Get
						Return [Get](Of DateTime)(DirectCast(_container, K009Table).DATUMÄN1Column)
					End Get
					Set(Value As DateTime)
						[Set](Of DateTime)(DirectCast(_container, K009Table).DATUMÄN1Column, Value)
					End Set
				End Property
				Public Property USERÄN1() As String
					Get
						Return [Get](Of String)(DirectCast(_container, K009Table).USERÄN1Column)
					End Get
					Set(Value As String)
						[Set](Of String)(DirectCast(_container, K009Table).USERÄN1Column, Value)
					End Set
				End Property
				Public Property DATUMÄN2() As DateTime
					Get
						Return [Get](Of DateTime)(DirectCast(_container, K009Table).DATUMÄN2Column)
					End Get
					Set(Value As DateTime)
						[Set](Of DateTime)(DirectCast(_container, K009Table).DATUMÄN2Column, Value)
					End Set
				End Property
				Public Property USERÄN2() As String
					Get
						Return [Get](Of String)(DirectCast(_container, K009Table).USERÄN2Column)
					End Get
					Set(Value As String)
						[Set](Of String)(DirectCast(_container, K009Table).USERÄN2Column, Value)
					End Set
				End Property
				Public Property DATUMÄN3() As DateTime
					Get
						Return [Get](Of DateTime)(DirectCast(_container, K009Table).DATUMÄN3Column)
					End Get
					Set(Value As DateTime)
						[Set](Of DateTime)(DirectCast(_container, K009Table).DATUMÄN3Column, Value)
					End Set
				End Property
				Public Property USERÄN3() As String
					Get
						Return [Get](Of String)(DirectCast(_container, K009Table).USERÄN3Column)
					End Get
					Set(Value As String)
						[Set](Of String)(DirectCast(_container, K009Table).USERÄN3Column, Value)
					End Set
				End Property
				Public Property DATUMZU() As DateTime
					Get
						Return [Get](Of DateTime)(DirectCast(_container, K009Table).DATUMZUColumn)
					End Get
					Set(Value As DateTime)
						[Set](Of DateTime)(DirectCast(_container, K009Table).DATUMZUColumn, Value)
					End Set
				End Property
				Public Property USERZU() As String
					Get
						Return [Get](Of String)(DirectCast(_container, K009Table).USERZUColumn)
					End Get
					Set(Value As String)
						[Set](Of String)(DirectCast(_container, K009Table).USERZUColumn, Value)
					End Set
				End Property
				Public Property BEZEICHNUNG() As String
					Get
						Return [Get](Of String)(DirectCast(_container, K009Table).BEZEICHNUNGColumn)
					End Get
					Set(Value As String)
						[Set](Of String)(DirectCast(_container, K009Table).BEZEICHNUNGColumn, Value)
					End Set
				End Property
			End Class

		End Class

		Partial Public Class K009RowView
			Inherits ModelRowView

			''' <summary>
			''' Each accessor goes through the view's prefixed column, which CreateColumns binds to
			''' the matching table column. DisplayName gives the unprefixed table name to UI that
			''' honours System.ComponentModel attributes, while code keeps the K009_ names.
			''' </summary>
			<DisplayName("BEZEICHNUNG")>
			Public Property K009_BEZEICHNUNG() As String
				Get
					Return [Get](Of String)(DirectCast(_container, K009View).K009_BEZEICHNUNGColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, K009View).K009_BEZEICHNUNGColumn, value)
				End Set
			End Property
			<DisplayName("DATUMÄN1")>
			Public Property K009_DATUMÄN1() As DateTime
				Get
					Return [Get](Of DateTime)(DirectCast(_container, K009View).K009_DATUMÄN1Column)
				End Get
				Set(value As DateTime)
					[Set](Of DateTime)(DirectCast(_container, K009View).K009_DATUMÄN1Column, value)
				End Set
			End Property
			<DisplayName("DATUMÄN2")>
			Public Property K009_DATUMÄN2() As DateTime
				Get
					Return [Get](Of DateTime)(DirectCast(_container, K009View).K009_DATUMÄN2Column)
				End Get
				Set(value As DateTime)
					[Set](Of DateTime)(DirectCast(_container, K009View).K009_DATUMÄN2Column, value)
				End Set
			End Property
			<DisplayName("DATUMÄN3")>
			Public Property K009_DATUMÄN3() As DateTime
				Get
					Return [Get](Of DateTime)(DirectCast(_container, K009View).K009_DATUMÄN3Column)
				End Get
				Set(value As DateTime)
					[Set](Of DateTime)(DirectCast(_container, K009View).K009_DATUMÄN3Column, value)
				End Set
			End Property
			<DisplayName("DATUMZU")>
			Public Property K009_DATUMZU() As DateTime
				Get
					Return [Get](Of DateTime)(DirectCast(_container, K009View).K009_DATUMZUColumn)
				End Get
				Set(value As DateTime)
					[Set](Of DateTime)(DirectCast(_container, K009View).K009_DATUMZUColumn, value)
				End Set
			End Property
			<DisplayName("PKEY")>
			Public Property K009_PKEY() As String
				Get
					' Writing the key through the view reaches the same table PKEY column that
					' InitRow seeds on new rows.
					Return [Get](Of String)(DirectCast(_container, K009View).K009_PKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, K009View).K009_PKEYColumn, value)
				End Set
			End Property
			<DisplayName("USERÄN1")>
			Public Property K009_USERÄN1() As String
				Get
					Return [Get](Of String)(DirectCast(_container, K009View).K009_USERÄN1Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, K009View).K009_USERÄN1Column, value)
				End Set
			End Property
			<DisplayName("USERÄN2")>
			Public Property K009_USERÄN2() As String
				Get
					Return [Get](Of String)(DirectCast(_container, K009View).K009_USERÄN2Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, K009View).K009_USERÄN2Column, value)
				End Set
			End Property
			<DisplayName("USERÄN3")>
			Public Property K009_USERÄN3() As String
				Get
					Return [Get](Of String)(DirectCast(_container, K009View).K009_USERÄN3Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, K009View).K009_USERÄN3Column, value)
				End Set
			End Property
			<DisplayName("USERZU")>
			Public Property K009_USERZU() As String
				Get
					Return [Get](Of String)(DirectCast(_container, K009View).K009_USERZUColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, K009View).K009_USERZUColumn, value)
				End Set
			End Property

		End Class

	End Class


End Namespace
