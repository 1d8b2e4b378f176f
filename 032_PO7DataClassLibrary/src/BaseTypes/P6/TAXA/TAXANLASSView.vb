' Exposes a child table of TAXA rows as a view with five string value columns, plus the table and
' row types behind it. The nested table defines eight columns, including a key, a parent reference
' and an index, and fills the key of each new row from the row's identifier. When a view is
' needed, the table's CreateView picks one of the view's constructors from the runtime type of the
' parent row. The view's CreateColumns then looks up the table registered as "TAXANLASS", the name
' the nested table gives its base, and wraps five of its columns. Row views read and write their
' values through these view columns, and table rows through the table's own columns.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Namespace BaseTypes.P6.TAXA
Partial Public Class TAXANLASSView
	Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' The five view columns are assigned only in CreateColumns below, and the matching read-only
	''' properties return them unchanged, so they read Nothing until CreateColumns has run.
	''' </summary>
	Protected _TAXANLASS_VALUEColumn As ModelColumn(Of String, String)
	Protected _TAXANLASS_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _TAXANLASS_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _TAXANLASS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _TAXANLASS_VALUEDBColumn As ModelColumn(Of String, String)

	''' <summary>
	''' Builds a view over a table with no parent. All five constructors pass the same view name
	''' "TAXA_TAXANLASS" and differ only in what they are attached to.
	''' </summary>
	Public Sub New(ByVal mt As TAXANLASSTable)
		MyBase.New("TAXA_TAXANLASS", mt)
	End Sub

	''' <summary>
	''' The four parent constructors match the branches of TAXANLASSTable.CreateView one for one, so
	''' adding a parent type means adding both a constructor here and a branch there.
	''' </summary>
	Public Sub New(ByVal parentRow As TAXAView.TAXARowView, ByVal relation As ModelRelation)
		MyBase.New("TAXA_TAXANLASS", parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As TAXAView.TAXATable.TAXARow, ByVal relation As ModelRelation)
		MyBase.New("TAXA_TAXANLASS", parentRow, relation)
	End Sub

	''' <summary>
	''' The parent may also be a row of this same kind, so a TAXANLASS view can hang below a
	''' TAXANLASS row.
	''' </summary>
	Public Sub New(ByVal parentRow As TAXANLASSRowView, ByVal relation As ModelRelation)
		MyBase.New("TAXA_TAXANLASS", parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As TAXANLASSTable.TAXANLASSRow, ByVal relation As ModelRelation)
		MyBase.New("TAXA_TAXANLASS", parentRow, relation)
	End Sub

	''' <summary>
	''' Creates the columns collection of the view.
	''' </summary>
	Protected Overrides Sub CreateColumns()
		' CType throws InvalidCastException if the entry under "TAXANLASS" is not a
		' TAXANLASSTable, and a missing entry leaves mt as Nothing, so the first mt access fails.
		Dim mt As TAXANLASSTable = CType(_tables.Value("TAXANLASS"), TAXANLASSTable)
		' Only VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB are wrapped. PKEY,
		' REFPKEY and IDX stay on the table and are not reachable through this view's columns.
		_TAXANLASS_VALUEColumn = New ModelColumn(Of String, String)("TAXANLASS_VALUE", mt.VALUEColumn, Nothing, Nothing)
		' Columns appear in the view in the order they are added here.
		Me.Columns.Add(_TAXANLASS_VALUEColumn)
		_TAXANLASS_VALUEFICColumn = New ModelColumn(Of String, String)("TAXANLASS_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
		Me.Columns.Add(_TAXANLASS_VALUEFICColumn)
		_TAXANLASS_VALUEQMODEColumn = New ModelColumn(Of String, String)("TAXANLASS_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
		Me.Columns.Add(_TAXANLASS_VALUEQMODEColumn)
		_TAXANLASS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TAXANLASS_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
		Me.Columns.Add(_TAXANLASS_VALUEINFOCONDPARAMColumn)
		_TAXANLASS_VALUEDBColumn = New ModelColumn(Of String, String)("TAXANLASS_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
		Me.Columns.Add(_TAXANLASS_VALUEDBColumn)
	End Sub

	Public ReadOnly Property TAXANLASS_VALUEColumn() As ModelColumn(Of String, String)
		Get
			Return _TAXANLASS_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property TAXANLASS_VALUEFICColumn() As ModelColumn(Of String, String)
		Get
			Return _TAXANLASS_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property TAXANLASS_VALUEQMODEColumn() As ModelColumn(Of String, String)
		Get
			Return _TAXANLASS_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property TAXANLASS_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
		Get
			Return _TAXANLASS_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property TAXANLASS_VALUEDBColumn() As ModelColumn(Of String, String)
		Get
			Return _TAXANLASS_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' Creates a new row view for the given inner row.
	''' </summary>
	''' <param name="innerRow">
	''' The inner table row.
	''' </param>
	''' <returns>
	''' New instance of the row view.
	''' </returns>
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		' DirectCast throws InvalidCastException unless the inner row is a TAXANLASSRow, so this
		' view can only wrap rows of its own table.
		Return New TAXANLASSRowView(Me, DirectCast(innerRow, TAXANLASSTable.TAXANLASSRow))
	End Function

	''' <summary>
	''' Reports the same type that NewRow creates, so callers asking for the row type get
	''' TAXANLASSRowView.
	''' </summary>
	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(TAXANLASSRowView)
		End Get
	End Property

	''' <summary>
	''' Table of the view.
	''' </summary>
	Public Class TAXANLASSTable
		Inherits ObroFen.Data.Specialized.ModelTable
		''' <summary>
		''' Column PKEY.
		''' </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
		''' <summary>
		''' Column REFPKEY.
		''' </summary>
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of [String])("REFPKEY", Nothing)
		''' <summary>
		''' Column IDX.
		''' </summary>
		Public ReadOnly IDXColumn As New ModelColumn(Of [Int32])("IDX", 0)
		''' <summary>
		''' Column VALUE.
		''' </summary>
		Public ReadOnly VALUEColumn As New ModelColumn(Of [String])("VALUE", Nothing)
		''' <summary>
		''' Column VALUEFIC.
		''' </summary>
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of [String])("VALUEFIC", Nothing)
		''' <summary>
		''' Column VALUEQMODE.
		''' </summary>
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of [String])("VALUEQMODE", Nothing)
		''' <summary>
		''' Column VALUEINFOCONDPARAM.
		''' </summary>
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing)
		''' <summary>
		''' Column VALUEDB.
		''' </summary>
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of [String])("VALUEDB", Nothing)

		''' <summary>
		''' Initializes a new instance of the <see cref="TAXANLASSTable">TAXANLASSTable</see> class without relation to parent table.
		''' </summary>
		Protected Sub New()
			' Used by Clone to create a table without a parent. AddColumns runs before InitClass,
			' so the columns are already in place when InitClass runs.
			MyBase.New("TAXANLASS")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Initializes a new instance of the <see cref="TAXANLASSTable">TAXANLASSTable</see> class with the specified parent table.
		''' </summary>
		Public Sub New(ByVal parentTable As TAXAView.TAXATable)
			' Attaches this table below the given TAXA table. Column setup runs in the same order
			' as in the parameterless constructor.
			MyBase.New("TAXANLASS", parentTable)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The copy starts as a new table with no parent and then goes through InitClone.
			Return InitClone(New TAXANLASSTable())
		End Function

		''' <summary>
		''' Adds columns in mentioned order.
		''' </summary>
		Protected Sub AddColumns()
			' The order here fixes column positions: PKEY is first and VALUEDB is eighth. IDX
			' defaults to 0 and every other column defaults to Nothing.
			Me.Columns.Add(PKEYColumn)
			Me.Columns.Add(REFPKEYColumn)
			Me.Columns.Add(IDXColumn)
			Me.Columns.Add(VALUEColumn)
			Me.Columns.Add(VALUEFICColumn)
			Me.Columns.Add(VALUEQMODEColumn)
			Me.Columns.Add(VALUEINFOCONDPARAMColumn)
			Me.Columns.Add(VALUEDBColumn)
		End Sub

		''' <summary>
		''' A Nothing parent yields an unparented view over this table. Otherwise the parent's type
		''' is tested in order, and the first match wins. For example, a TAXAView.TAXARowView takes
		''' the second branch and becomes the parent of the new view with parentRelation. A parent
		''' of any other type falls through to the base implementation.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
			If (parentRow Is Nothing) Then
				Return New TAXANLASSView(Me)
			ElseIf TypeOf parentRow Is TAXAView.TAXARowView Then
				Return New TAXANLASSView(DirectCast(parentRow, TAXAView.TAXARowView), parentRelation)
			ElseIf TypeOf parentRow Is TAXAView.TAXATable.TAXARow Then
				Return New TAXANLASSView(DirectCast(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
			ElseIf TypeOf parentRow Is TAXANLASSView.TAXANLASSRowView Then
				Return New TAXANLASSView(DirectCast(parentRow, TAXANLASSView.TAXANLASSRowView), parentRelation)
			ElseIf TypeOf parentRow Is TAXANLASSView.TAXANLASSTable.TAXANLASSRow Then
				Return New TAXANLASSView(DirectCast(parentRow, TAXANLASSView.TAXANLASSTable.TAXANLASSRow), parentRelation)
			Else
				Return MyBase.CreateView(parentRelation, parentRow)
			End If
		End Function

		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Copies the row's identifier into the primary-key column, which is PKEYColumn since
			' that is the column flagged IsPKey. As a result, every row built by NewRow starts
			' with its key already set.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			' New rows always pass through InitRow before they are returned, so callers never
			' receive a row with an empty key from this method.
			Return InitRow(New TAXANLASSRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(TAXANLASSRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.TY_VALUE
			End Get
		End Property

		'''<summary>
		''' Row of the table.
		'''</summary>
		Public Class TAXANLASSRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The table passed in becomes the row's container, and each property below casts it
			''' back to TAXANLASSTable to find its column.
			''' </summary>
			Public Sub New(ByVal table As TAXANLASSTable)
				MyBase.New(table)

			End Sub


			Public Property PKEY() As [String]
				Get
					' Each access casts _container to TAXANLASSTable and throws
					' InvalidCastException if the row sits in any other container.
					Return Me.[Get](Of [String])(DirectCast(Me._container, TAXANLASSTable).PKEYColumn)
				End Get
				Set(ByVal value As [String])
					Me.[Set](Of [String])(DirectCast(Me._container, TAXANLASSTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As [String]
				Get
					Return Me.[Get](Of [String])(DirectCast(Me._container, TAXANLASSTable).REFPKEYColumn)
				End Get
				Set(ByVal value As [String])
					Me.[Set](Of [String])(DirectCast(Me._container, TAXANLASSTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX() As [Int32]
				Get
					' IDX is the only non-string column. A row that was never set reads 0, the
					' default from IDXColumn.
					Return Me.[Get](Of [Int32])(DirectCast(Me._container, TAXANLASSTable).IDXColumn)
				End Get
				Set(ByVal value As [Int32])
					Me.[Set](Of [Int32])(DirectCast(Me._container, TAXANLASSTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE() As [String]
				Get
					Return Me.[Get](Of [String])(DirectCast(Me._container, TAXANLASSTable).VALUEColumn)
				End Get
				Set(ByVal value As [String])
					Me.[Set](Of [String])(DirectCast(Me._container, TAXANLASSTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC() As [String]
				Get
					Return Me.[Get](Of [String])(DirectCast(Me._container, TAXANLASSTable).VALUEFICColumn)
				End Get
				Set(ByVal value As [String])
					Me.[Set](Of [String])(DirectCast(Me._container, TAXANLASSTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE() As [String]
				Get
					Return Me.[Get](Of [String])(DirectCast(Me._container, TAXANLASSTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As [String])
					Me.[Set](Of [String])(DirectCast(Me._container, TAXANLASSTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As [String]
				Get
					Return Me.[Get](Of [String])(DirectCast(Me._container, TAXANLASSTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As [String])
					Me.[Set](Of [String])(DirectCast(Me._container, TAXANLASSTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB() As [String]
				Get
					Return Me.[Get](Of [String])(DirectCast(Me._container, TAXANLASSTable).VALUEDBColumn)
				End Get
				Set(ByVal value As [String])
					Me.[Set](Of [String])(DirectCast(Me._container, TAXANLASSTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class
	End Class

	''' <summary>
	''' Row view of the view.
	''' </summary>
	Partial Public Class TAXANLASSRowView
		Inherits ModelRowView

		''' <summary>
		''' DisplayName differs from the property name here: TAXANLASS_VALUE is labelled
		''' "TAXANLASS_DESC", so anything that reads System.ComponentModel display names shows that
		''' label.
		''' </summary>
		<System.ComponentModel.DisplayName("TAXANLASS_DESC")> _
		Public Property TAXANLASS_VALUE() As String
			Get
				' Goes through the view's wrapped column, not the table column directly, by
				' casting _container to TAXANLASSView. A row view outside such a view throws
				' InvalidCastException.
				Return [Get](Of [String])(DirectCast(Me._container, TAXANLASSView).TAXANLASS_VALUEColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of [String])(DirectCast(Me._container, TAXANLASSView).TAXANLASS_VALUEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("VALUEFIC")> _
		Public Property TAXANLASS_VALUEFIC() As String
			Get
				Return [Get](Of [String])(DirectCast(Me._container, TAXANLASSView).TAXANLASS_VALUEFICColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of [String])(DirectCast(Me._container, TAXANLASSView).TAXANLASS_VALUEFICColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("VALUEQMODE")> _
		Public Property TAXANLASS_VALUEQMODE() As String
			Get
				Return [Get](Of [String])(DirectCast(Me._container, TAXANLASSView).TAXANLASS_VALUEQMODEColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of [String])(DirectCast(Me._container, TAXANLASSView).TAXANLASS_VALUEQMODEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
		Public Property TAXANLASS_VALUEINFOCONDPARAM() As String
			Get
				Return [Get](Of [String])(DirectCast(Me._container, TAXANLASSView).TAXANLASS_VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				[Set](Of [String])(DirectCast(Me._container, TAXANLASSView).TAXANLASS_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>
		''' This property is labelled "TAXANLASS", not by its own name, so bound grids or editors
		''' show that caption for the VALUEDB value.
		''' </summary>
		<System.ComponentModel.DisplayName("TAXANLASS")> _
		Public Property TAXANLASS_VALUEDB() As String
			Get
				Return [Get](Of [String])(DirectCast(Me._container, TAXANLASSView).TAXANLASS_VALUEDBColumn)
			End Get
			Set(ByVal value As String)
				' Writes go through the same view column as reads, so both directions reach the
				' table's VALUEDB column through the view.
				[Set](Of [String])(DirectCast(Me._container, TAXANLASSView).TAXANLASS_VALUEDBColumn, value)
			End Set
		End Property

	End Class
End Class
End Namespace
