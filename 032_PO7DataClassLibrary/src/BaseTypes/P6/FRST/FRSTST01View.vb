' Exposes the FRST group's FRSTST01 detail table through a view. FRSTST01Table stores six columns
' and creates typed FRSTST01Row instances. FRSTST01View maps only ID and VALUE into
' FRSTST01_-prefixed view columns and wraps inner rows in FRSTST01RowView. The table's CreateView
' dispatches on the parent row's runtime type to pick the matching view constructor.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.FRST
Partial Public Class FRSTST01View
	Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' The two view columns are assigned in CreateColumns, each bound to the same-named column of
	''' FRSTST01Table.
	''' </summary>
	Protected _FRSTST01_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _FRSTST01_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

	''' <summary>
	''' Unparented view over a table. All constructors share the view name "FRST_FRSTST01".
	''' </summary>
	Public Sub New(mt As FRSTST01Table)
		MyBase.New("FRST_FRSTST01", mt)
	End Sub
	''' <summary>
	''' The row-anchored overloads take FRST or FRSTST01 rows, as row views or raw rows, together
	''' with the relation that links the view to that row.
	''' </summary>
	Public Sub New(parentRow As FRSTView.FRSTRowView, relation as ObroFen.Data.ModelRelation)
		MyBase.New("FRST_FRSTST01", parentRow, relation)
	End Sub
	Public Sub New(parentRow As FRSTView.FRSTTable.FRSTRow, relation as ObroFen.Data.ModelRelation)
		MyBase.New("FRST_FRSTST01", parentRow, relation)
	End Sub
	Public Sub New(parentRow As FRSTST01View.FRSTST01RowView, relation as ObroFen.Data.ModelRelation)
		MyBase.New("FRST_FRSTST01", parentRow, relation)
	End Sub
	Public Sub New(parentRow As FRSTST01View.FRSTST01Table.FRSTST01Row, relation as ObroFen.Data.ModelRelation)
		MyBase.New("FRST_FRSTST01", parentRow, relation)
	End Sub

	''' <summary>
	''' Only ID and VALUE reach the view. PKEY, REFPKEY, REFPKEYMAIN and IDX remain reachable only
	''' on the table and its rows.
	''' </summary>
	Protected Overrides Sub CreateColumns()
		' The object stored under "FRSTST01" must be an FRSTST01Table, since its IDColumn and
		' VALUEColumn fields are read next.
		Dim mt As FRSTST01Table = _tables.Value("FRSTST01")
		_FRSTST01_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FRSTST01_ID", mt.IDColumn)
		Columns.Add(_FRSTST01_IDColumn)
		_FRSTST01_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FRSTST01_VALUE", mt.VALUEColumn)
		Columns.Add(_FRSTST01_VALUEColumn)
	End Sub

	''' <summary>
	''' Accessors for the columns built in CreateColumns; FRSTST01RowView goes through them for
	''' every read and write.
	''' </summary>
	Public ReadOnly Property FRSTST01_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _FRSTST01_IDColumn
		End Get
	End Property
	Public ReadOnly Property FRSTST01_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _FRSTST01_VALUEColumn
		End Get
	End Property

	''' <summary>
	''' Wraps an inner row in a FRSTST01RowView bound to this view. RowType must report the same
	''' class.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		Return New FRSTST01RowView(Me, innerRow)
	End Function

	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(FRSTST01RowView)
		End Get
	End Property

	''' <summary>
	''' Represents an generated sub table for a table with a one to one relation or a sub table with a one to many relation.
	''' </summary>
	Partial Public Class FRSTST01Table
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Table columns are ReadOnly fields and so can only be set in a constructor. Both
		''' constructors therefore build them in full before AddColumns runs.
		''' </summary>
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		''' <summary>
		''' REFPKEYMAIN is an extra reference column that FEGRU's table does not have. It is stored
		''' on the table and row but not mapped into the view.
		''' </summary>
		Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' Protected constructor without a parent table, used by Clone to get an empty instance
		''' with the same columns.
		''' </summary>
		Protected Sub New()
			MyBase.New("FRSTST01")
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
			' PKEY is flagged as the key; InitRow assigns the base's PrimaryKeyColumn for rows
			' made by NewRow.
			PKEYColumn.IsPKey = True
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
			REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
			IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
			' The column fields must all be set before this call, or Nothing would be added to
			' Columns.
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Table constructor under the FRST parent. Its column setup must match the protected
		''' constructor so that clones keep the layout.
		''' </summary>
		Public Sub New(parentTable As FRSTView.FRSTTable)
			MyBase.New("FRSTST01", parentTable)
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
			PKEYColumn.IsPKey = True
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
			REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
			IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Clone goes through the protected constructor and leaves copying of state to the base
		''' InitClone.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New FRSTST01Table())
		End Function

		''' <summary>
		''' Adds columns in a fixed order: PKEY, REFPKEY, REFPKEYMAIN, IDX, ID, VALUE.
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(REFPKEYMAINColumn)
			Columns.Add(IDXColumn)
			Columns.Add(IDColumn)
			Columns.Add(VALUEColumn)
		End Sub

		''' <summary>
		''' Maps the parent row's runtime type to a view constructor. For example, a
		''' FRSTST01View.FRSTST01Table.FRSTST01Row parent yields a FRSTST01View anchored on that row
		''' through parentRelation.
		''' </summary>
		Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
			' Nothing is tested first because TypeOf on Nothing is False for every type below.
			If parentRow Is Nothing Then
				Return New FRSTST01View(Me)
			ElseIf TypeOf (parentRow) Is FRSTView.FRSTRowView Then 
				Return New FRSTST01View(DirectCast(parentRow, FRSTView.FRSTRowView), parentRelation)
			ElseIf TypeOf (parentRow) Is FRSTView.FRSTTable.FRSTRow Then 
				Return New FRSTST01View(DirectCast(parentRow, FRSTView.FRSTTable.FRSTRow), parentRelation)
			ElseIf TypeOf (parentRow) Is FRSTST01View.FRSTST01RowView Then 
				Return New FRSTST01View(DirectCast(parentRow, FRSTST01View.FRSTST01RowView), parentRelation)
			ElseIf TypeOf (parentRow) Is FRSTST01View.FRSTST01Table.FRSTST01Row Then 
				Return New FRSTST01View(DirectCast(parentRow, FRSTST01View.FRSTST01Table.FRSTST01Row), parentRelation)
			End If

			' Unrecognised parent row types fall back to the base behaviour.
			Return MyBase.CreateView(parentRelation, parentRow)
		End Function

		''' <summary>
		''' Seeds the primary-key column with the row's RowIdentifier, so every row created through
		''' NewRow starts with a key value.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Creates a typed FRSTST01Row and passes it through InitRow before returning it.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New FRSTST01Row(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(FRSTST01Table.FRSTST01Row)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				Return enumTableKind.Detail
			End Get
		End Property

		''' <summary>
		''' Represents the generated countable records in the table FRSTST01.
		''' </summary>
		Public Class FRSTST01Row
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' Every property casts _container to FRSTST01Table, so the row must belong to such a
			''' table or the cast throws.
			''' </summary>
			Public Sub New(table As FRSTST01Table)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return [Get](Of String)(CType(_container, FRSTST01Table).PKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, FRSTST01Table).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return [Get](Of String)(CType(_container, FRSTST01Table).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, FRSTST01Table).REFPKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEYMAIN As String
				Get
					Return [Get](Of String)(CType(_container, FRSTST01Table).REFPKEYMAINColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, FRSTST01Table).REFPKEYMAINColumn, value)
				End Set
			End Property

			''' <summary>
			''' IDX is the only Integer column; its accessors use Of Integer to match the column's
			''' type.
			''' </summary>
			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(CType(_container, FRSTST01Table).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](Of Integer)(CType(_container, FRSTST01Table).IDXColumn, value)
				End Set
			End Property

			Public Property ID As String
				Get
					Return [Get](Of String)(CType(_container, FRSTST01Table).IDColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, FRSTST01Table).IDColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return [Get](Of String)(CType(_container, FRSTST01Table).VALUEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, FRSTST01Table).VALUEColumn, value)
				End Set
			End Property

		End Class

	End Class

	''' <summary>
	''' Represents the generated row in the table FRSTST01.
	''' </summary>
	Partial Public Class FRSTST01RowView
		Inherits ObroFen.Data.ModelRowView
		''' <summary>
		''' Displayed as "ID"; the value comes through the view column bound to the table's
		''' IDColumn.
		''' </summary>
		<System.ComponentModel.DisplayName("ID")> _
		Public Property FRSTST01_ID As String
			Get
				Return [Get](Of String)(CType(_container, FRSTST01View).FRSTST01_IDColumn)
			End Get
			Set(value As String)
				[Set](Of String)(CType(_container, FRSTST01View).FRSTST01_IDColumn, value)
			End Set
		End Property

		''' <summary>
		''' FRSTST01_VALUE is labelled "FRSTST01_DESC" rather than after its column name.
		''' </summary>
		<System.ComponentModel.DisplayName("FRSTST01_DESC")> _
		Public Property FRSTST01_VALUE As String
			Get
				Return [Get](Of String)(CType(_container, FRSTST01View).FRSTST01_VALUEColumn)
			End Get
			Set(value As String)
				[Set](Of String)(CType(_container, FRSTST01View).FRSTST01_VALUEColumn, value)
			End Set
		End Property

	End Class

End Class
End Namespace
