' Defines a typed subtable named "CNSTST01ST01" with seven columns, and a view over it that shows
' only its CNSTOBJECT column, under the name "CNSTST01ST01_CNSTOBJECT". The table creates its
' column fields in its constructors and registers them with AddColumns. Its rows read and write
' values through those column fields. CreateView chooses the view constructor that matches the
' runtime type of the parent row. The view finds its table by name in _tables when CreateColumns
' runs, and wraps each inner table row in a CNSTST01ST01RowView, whose property goes through the
' view's own column.
Namespace BaseTypes.PS.CNST

Public Class CNSTST01ST01View
	Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' Stays Nothing until CreateColumns assigns it; the public property and the row view's
	''' property both read it.
	''' </summary>
	Protected _CNSTST01ST01_CNSTOBJECTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

	Public Sub New(mt As CNSTST01ST01Table)
		' A view over the given table with no parent row; all five constructors pass the same view
		' name "CNSTST01_CNSTST01ST01" to the base class.
		MyBase.New("CNSTST01_CNSTST01ST01", mt)
	End Sub

	''' <summary>
	''' This constructor and the next three differ only in the parent row type: a view row or a
	''' table row of CNSTST01, or of this subtable itself. CreateView picks among them.
	''' </summary>
	Public Sub New(parentRow As CNSTST01View.CNSTST01RowView, relation As ObroFen.Data.ModelRelation)
		MyBase.New("CNSTST01_CNSTST01ST01", parentRow, relation)
	End Sub

	Public Sub New(parentRow As CNSTST01View.CNSTST01Table.CNSTST01Row, relation As ObroFen.Data.ModelRelation)
		MyBase.New("CNSTST01_CNSTST01ST01", parentRow, relation)
	End Sub

	Public Sub New(parentRow As CNSTST01ST01RowView, relation As ObroFen.Data.ModelRelation)
		MyBase.New("CNSTST01_CNSTST01ST01", parentRow, relation)
	End Sub

	Public Sub New(parentRow As CNSTST01ST01Table.CNSTST01ST01Row, relation As ObroFen.Data.ModelRelation)
		MyBase.New("CNSTST01_CNSTST01ST01", parentRow, relation)
	End Sub

	Protected Overrides Sub CreateColumns()
		' CType throws InvalidCastException if the "CNSTST01ST01" entry is not a
		' CNSTST01ST01Table.
		Dim tbl = CType(_tables.Value("CNSTST01ST01"), CNSTST01ST01Table)
		' The view column gets a prefixed name but wraps the table's own CNSTOBJECT column, so
		' values read here come from that table column.
		_CNSTST01ST01_CNSTOBJECTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CNSTST01ST01_CNSTOBJECT", tbl.CNSTOBJECTColumn)
		MyBase.Columns.Add(_CNSTST01ST01_CNSTOBJECTColumn)
	End Sub

	Public ReadOnly Property CNSTST01ST01_CNSTOBJECTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _CNSTST01ST01_CNSTOBJECTColumn
		End Get
	End Property

	Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
		' innerRow must be a CNSTST01ST01Row, otherwise CType throws.
		Return New CNSTST01ST01RowView(Me, CType(innerRow, CNSTST01ST01Table.CNSTST01ST01Row))
	End Function

	Public Overrides ReadOnly Property RowType As System.Type
		Get
			Return GetType(CNSTST01ST01RowView)
		End Get
	End Property


	Public Class CNSTST01ST01Table
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' These ReadOnly fields are assigned only in the constructors; every row property
		''' addresses its value through one of them.
		''' </summary>
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly CNSTOBJECTColumn As ObroFen.Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' Used by Clone; it builds a table with no parent table.
		''' </summary>
		Protected Sub New()
			MyBase.New("CNSTST01ST01")
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
			USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
			REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
			CNSTOBJECTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CNSTOBJECT")
			' AddColumns has to follow the assignments above, because before them every column
			' field is Nothing.
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(parentTable As CNSTST01View.CNSTST01Table)
			MyBase.New("CNSTST01ST01", parentTable)
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
			USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
			REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
			CNSTOBJECTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CNSTOBJECT")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Clone starts from a fresh table with no parent and lets InitClone fill it from this one.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New CNSTST01ST01Table())
		End Function

		''' <summary>
		''' The order of these calls sets the order of Columns, starting with PKEY and ending with
		''' CNSTOBJECT.
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(PKEYColumn)
			Columns.Add(USERDATZUIDBERColumn)
			Columns.Add(USERDATAENIDBERColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(REFPKEYMAINColumn)
			Columns.Add(IDXColumn)
			Columns.Add(CNSTOBJECTColumn)
		End Sub

		Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' The type checks run in order, and the first one that matches wins. For example, a
			' CNSTST01RowView parent takes the second branch. A parent of any other type goes to
			' the base implementation.
			If parentRow Is Nothing Then
				Return New CNSTST01ST01View(Me)
			ElseIf TypeOf parentRow Is CNSTST01View.CNSTST01RowView Then
				Return New CNSTST01ST01View(CType(parentRow, CNSTST01View.CNSTST01RowView), parentRelation)
			ElseIf TypeOf parentRow Is CNSTST01View.CNSTST01Table.CNSTST01Row Then
				Return New CNSTST01ST01View(CType(parentRow, CNSTST01View.CNSTST01Table.CNSTST01Row), parentRelation)
			ElseIf TypeOf parentRow Is CNSTST01ST01RowView Then
				Return New CNSTST01ST01View(CType(parentRow, CNSTST01ST01RowView), parentRelation)
			ElseIf TypeOf parentRow Is CNSTST01ST01Table.CNSTST01ST01Row Then
				Return New CNSTST01ST01View(CType(parentRow, CNSTST01ST01Table.CNSTST01ST01Row), parentRelation)
			Else
				Return MyBase.CreateView(parentRelation, parentRow)
			End If
		End Function

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Sets the primary key column to the row's own RowIdentifier, so a new row has a key
			' before the caller sets any value.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New CNSTST01ST01Row(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(CNSTST01ST01Row)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				' Marks this table as a subtable rather than a main table.
				Return PatConstants.enumTableKind.Subtable
			End Get
		End Property

		Public Class CNSTST01ST01Row
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As CNSTST01ST01Table)
				MyBase.New(table)

			End Sub

			''' <summary>
			''' Every property casts _container to CNSTST01ST01Table, so a row held by a table of
			''' another type throws on access.
			''' </summary>
			Public Property PKEY As String
				Get
					Return [Get](CType(_container, CNSTST01ST01Table).PKEYColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, CNSTST01ST01Table).PKEYColumn, value)
				End Set
			End Property
			Public Property USERDATZUIDBER As String
				Get
					Return [Get](CType(_container, CNSTST01ST01Table).USERDATZUIDBERColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, CNSTST01ST01Table).USERDATZUIDBERColumn, value)
				End Set
			End Property
			Public Property USERDATAENIDBER As String
				Get
					Return [Get](CType(_container, CNSTST01ST01Table).USERDATAENIDBERColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, CNSTST01ST01Table).USERDATAENIDBERColumn, value)
				End Set
			End Property
			Public Property REFPKEY As String
				Get
					Return [Get](CType(_container, CNSTST01ST01Table).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, CNSTST01ST01Table).REFPKEYColumn, value)
				End Set
			End Property
			Public Property REFPKEYMAIN As String
				Get
					Return [Get](CType(_container, CNSTST01ST01Table).REFPKEYMAINColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, CNSTST01ST01Table).REFPKEYMAINColumn, value)
				End Set
			End Property
			''' <summary>
			''' The only Integer column; the other six hold strings.
			''' </summary>
			Public Property IDX As Integer
				Get
					Return [Get](CType(_container, CNSTST01ST01Table).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](CType(_container, CNSTST01ST01Table).IDXColumn, value)
				End Set
			End Property
			Public Property CNSTOBJECT As String
				Get
					Return [Get](CType(_container, CNSTST01ST01Table).CNSTOBJECTColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, CNSTST01ST01Table).CNSTOBJECTColumn, value)
				End Set
			End Property
		End Class

	End Class

	Partial Public Class CNSTST01ST01RowView
		Inherits ObroFen.Data.ModelRowView

		''' <summary>
		''' Bound controls show the plain name "CNSTOBJECT" instead of the prefixed property name.
		''' </summary>
		<System.ComponentModel.DisplayName("CNSTOBJECT")>
		Public Property CNSTST01ST01_CNSTOBJECT As String
			Get
				' Goes through the view's column field, which is Nothing until the view's
				' CreateColumns has run.
				Return Me.Get(Of String)(CType(_container, CNSTST01ST01View).CNSTST01ST01_CNSTOBJECTColumn)
			End Get
			Set(value As String)
				Me.Set(Of String)(CType(_container, CNSTST01ST01View).CNSTST01ST01_CNSTOBJECTColumn, value)
			End Set
		End Property
	End Class

End Class

End Namespace
