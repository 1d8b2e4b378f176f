' Exposes the FRST group's FEGRU detail table through a view. FEGRUTable holds the stored columns
' and creates typed FEGRURow instances. FEGRUView re-exposes five of those columns under
' FEGRU_-prefixed names and wraps each inner row in a FEGRURowView. The table's CreateView picks
' the view constructor that matches the parent row's runtime type, or builds an unparented view
' when there is no parent row. PKEY, REFPKEY and IDX stay on the table and are not mapped into the
' view.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.FRST
Partial Public Class FEGRUView
	Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' View-side columns are assigned in CreateColumns. Each pairs a FEGRU_-prefixed view name with
	''' one typed column of FEGRUTable.
	''' </summary>
	Protected _FEGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _FEGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _FEGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _FEGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _FEGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

	''' <summary>
	''' Unparented view built directly over a table. Every constructor passes the same view name
	''' "FRST_FEGRU" and differs only in what anchors the view.
	''' </summary>
	Public Sub New(mt As FEGRUTable)
		MyBase.New("FRST_FEGRU", mt)
	End Sub
	''' <summary>
	''' Child views are anchored to a parent row through a relation. The four row overloads accept
	''' FRST or FEGRU rows, in row-view or raw-row form, and CreateView casts to pick among them.
	''' </summary>
	Public Sub New(parentRow As FRSTView.FRSTRowView, relation as ObroFen.Data.ModelRelation)
		MyBase.New("FRST_FEGRU", parentRow, relation)
	End Sub
	Public Sub New(parentRow As FRSTView.FRSTTable.FRSTRow, relation as ObroFen.Data.ModelRelation)
		MyBase.New("FRST_FEGRU", parentRow, relation)
	End Sub
	Public Sub New(parentRow As FEGRUView.FEGRURowView, relation as ObroFen.Data.ModelRelation)
		MyBase.New("FRST_FEGRU", parentRow, relation)
	End Sub
	Public Sub New(parentRow As FEGRUView.FEGRUTable.FEGRURow, relation as ObroFen.Data.ModelRelation)
		MyBase.New("FRST_FEGRU", parentRow, relation)
	End Sub

	''' <summary>
	''' Builds one view column per mapped table column, in the same order as on the table, leaving
	''' out PKEY, REFPKEY and IDX.
	''' </summary>
	Protected Overrides Sub CreateColumns()
		' The entry stored under "FEGRU" must be an FEGRUTable, because each view column below is
		' bound to one of its typed column fields.
		Dim mt As FEGRUTable = _tables.Value("FEGRU")
		_FEGRU_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUE", mt.VALUEColumn)
		Columns.Add(_FEGRU_VALUEColumn)
		_FEGRU_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEFIC", mt.VALUEFICColumn)
		Columns.Add(_FEGRU_VALUEFICColumn)
		_FEGRU_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEQMODE", mt.VALUEQMODEColumn)
		Columns.Add(_FEGRU_VALUEQMODEColumn)
		_FEGRU_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
		Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
		_FEGRU_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEDB", mt.VALUEDBColumn)
		Columns.Add(_FEGRU_VALUEDBColumn)
	End Sub

	''' <summary>
	''' These read-only properties hand out the columns built in CreateColumns, and FEGRURowView
	''' reads and writes its values through them.
	''' </summary>
	Public ReadOnly Property FEGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _FEGRU_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property FEGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _FEGRU_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property FEGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _FEGRU_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _FEGRU_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property FEGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _FEGRU_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' Wraps each inner row in a FEGRURowView tied to this view, so the row view's properties
	''' resolve their columns through this view's fields.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		Return New FEGRURowView(Me, innerRow)
	End Function

	''' <summary>
	''' Reports the row-view type that NewRow creates, so the two must stay in step.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(FEGRURowView)
		End Get
	End Property

	''' <summary>
	''' Represents an generated sub table for a table with a one to one relation or a sub table with a one to many relation.
	''' </summary>
	Partial Public Class FEGRUTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Stored columns of the detail table. They are ReadOnly and can only be assigned in a
		''' constructor, which is why both constructors repeat the same setup.
		''' </summary>
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' Parent-less constructor used by Clone. It builds the same columns as the public
		''' constructor, so a clone has the same layout.
		''' </summary>
		Protected Sub New()
			MyBase.New("FEGRU")
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
			' Marks PKEY as the key column; InitRow later fills the base's PrimaryKeyColumn for
			' every row created through NewRow.
			PKEYColumn.IsPKey = True
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
			' AddColumns runs only after every column field is assigned. Calling it earlier would
			' add Nothing entries to Columns.
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Constructor for a table attached under the FRST parent table. Apart from the base call,
		''' its body matches the parameterless constructor.
		''' </summary>
		Public Sub New(parentTable As FRSTView.FRSTTable)
			MyBase.New("FEGRU", parentTable)
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
			PKEYColumn.IsPKey = True
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Creates an empty FEGRUTable through the protected constructor and lets the base
		''' InitClone fill it from this instance.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New FEGRUTable())
		End Function

		''' <summary>
		''' Adds the columns in a fixed order: PKEY, REFPKEY, IDX, then the five value columns.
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
		''' Chooses the view constructor by the runtime type of parentRow. For example, a
		''' FRSTView.FRSTRowView parent yields a FEGRUView anchored on that row through
		''' parentRelation, while Nothing yields an unparented view over this table.
		''' </summary>
		Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
			' The Nothing check comes first because TypeOf on Nothing is False, so a missing
			' parent would otherwise skip every row case and reach the base.
			If parentRow Is Nothing Then
				Return New FEGRUView(Me)
			ElseIf TypeOf (parentRow) Is FRSTView.FRSTRowView Then 
				Return New FEGRUView(DirectCast(parentRow, FRSTView.FRSTRowView), parentRelation)
			ElseIf TypeOf (parentRow) Is FRSTView.FRSTTable.FRSTRow Then 
				Return New FEGRUView(DirectCast(parentRow, FRSTView.FRSTTable.FRSTRow), parentRelation)
			ElseIf TypeOf (parentRow) Is FEGRUView.FEGRURowView Then 
				Return New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRURowView), parentRelation)
			ElseIf TypeOf (parentRow) Is FEGRUView.FEGRUTable.FEGRURow Then 
				Return New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
			End If

			' Any other parent row type is left to the base implementation.
			Return MyBase.CreateView(parentRelation, parentRow)
		End Function

		''' <summary>
		''' Copies the row's RowIdentifier into the primary-key column, so each new row carries a
		''' key before callers set other fields.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Creates a typed FEGRURow and runs it through InitRow. RowType below names the same type.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New FEGRURow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(FEGRUTable.FEGRURow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				Return enumTableKind.Detail
			End Get
		End Property

		''' <summary>
		''' Represents the generated countable records in the table FEGRU.
		''' </summary>
		Public Class FEGRURow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' Typed row. Every property casts _container to FEGRUTable to reach its column field,
			''' so the row must belong to an FEGRUTable or the cast throws.
			''' </summary>
			Public Sub New(table As FEGRUTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return [Get](Of String)(CType(_container, FEGRUTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, FEGRUTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return [Get](Of String)(CType(_container, FEGRUTable).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, FEGRUTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' IDX is the only Integer column; Get and Set use Of Integer to match its
			''' ModelColumn(Of Integer).
			''' </summary>
			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(CType(_container, FEGRUTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](Of Integer)(CType(_container, FEGRUTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return [Get](Of String)(CType(_container, FEGRUTable).VALUEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, FEGRUTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return [Get](Of String)(CType(_container, FEGRUTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, FEGRUTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return [Get](Of String)(CType(_container, FEGRUTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, FEGRUTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return [Get](Of String)(CType(_container, FEGRUTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, FEGRUTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	''' <summary>
	''' Represents the generated row in the table FEGRU.
	''' </summary>
	Partial Public Class FEGRURowView
		Inherits ObroFen.Data.ModelRowView
		''' <summary>
		''' DisplayName sets the label shown by System.ComponentModel consumers such as property
		''' grids. Here FEGRU_VALUE is labelled "FEGRU_DESC" rather than after its own column.
		''' </summary>
		<System.ComponentModel.DisplayName("FEGRU_DESC")> _
		Public Property FEGRU_VALUE As String
			Get
				' Row-view properties resolve columns through the owning FEGRUView rather than the
				' table, so they rely on CreateColumns having assigned the view fields.
				Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEColumn)
			End Get
			Set(value As String)
				[Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("VALUEFIC")> _
		Public Property FEGRU_VALUEFIC As String
			Get
				Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEFICColumn)
			End Get
			Set(value As String)
				[Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEFICColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("VALUEQMODE")> _
		Public Property FEGRU_VALUEQMODE As String
			Get
				Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
			End Get
			Set(value As String)
				[Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
		Public Property FEGRU_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				[Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>
		''' FEGRU_VALUEDB carries the label "FEGRU", not a label derived from its column name.
		''' </summary>
		<System.ComponentModel.DisplayName("FEGRU")> _
		Public Property FEGRU_VALUEDB As String
			Get
				Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEDBColumn)
			End Get
			Set(value As String)
				[Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEDBColumn, value)
			End Set
		End Property

	End Class

End Class
End Namespace
