' Defines a table model for FEGRU records with eight columns and typed row accessors, and a view
' over that table that exposes five of its value columns under FEGRU_-prefixed names. The table is
' built either standalone or under a KOMU parent table. Its CreateView chooses the view
' constructor that matches the runtime type of the parent row. New rows get their primary key from
' their row identifier. The view creates its columns from the FEGRU table it finds in _tables, and
' it wraps each inner FEGRURow in a FEGRURowView whose properties read and write through those
' view columns.
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.P6.KOMU
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.KOMU
	''' <summary>
	''' View auf 1 Eigenschaft aus Tabelle FEGRU
	''' </summary>
	Public Class FEGRUView
		Inherits ObroFen.Data.Specialized.ModelView

#Region "table"

		''' <summary>
		''' The table is always registered under the name "FEGRU". Its columns are public read-only
		''' fields, so the row properties below can reach them by casting their container back to
		''' FEGRUTable.
		''' </summary>
		Public Class FEGRUTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' IsPKey marks this column as the key, and InitRow fills the key for new rows. String
			''' columns default to Nothing and IDX defaults to 0.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

			''' <summary>
			''' This constructor has no parent table and is the one Clone uses. Both constructors
			''' call AddColumns before InitClass, so the columns are already in Columns when
			''' InitClass runs.
			''' </summary>
			Protected Sub New()
				MyBase.New("FEGRU")
				AddColumns()
				InitClass()
			End Sub
			Public Sub New(ByVal parentTable As KOMUView.KOMUTable)
				MyBase.New("FEGRU", parentTable)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The copy starts from the parameterless constructor, so it has no parent table of its
			''' own. InitClone then fills it from this table.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New FEGRUTable())
			End Function

			''' <summary>
			''' The same field instances go into Columns, so the collection and the typed row
			''' properties always refer to the same column objects.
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
			''' The checks run in order. A null parent gives an unparented view on this table. A
			''' KOMU row view, a KOMU row, a FEGRU row view or a FEGRU row each get the matching
			''' view constructor together with the relation. Any other parent type falls through to
			''' the base implementation. For example, passing a KOMURow returns a FEGRUView bound to
			''' that row and relation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New FEGRUView(Me)
				ElseIf TypeOf parentRow Is KOMUView.KOMURowView Then
					Return New FEGRUView(DirectCast(parentRow, KOMUView.KOMURowView), parentRelation)
				ElseIf TypeOf parentRow Is KOMUView.KOMUTable.KOMURow Then
					Return New FEGRUView(DirectCast(parentRow, KOMUView.KOMUTable.KOMURow), parentRelation)
				ElseIf TypeOf parentRow Is FEGRURowView Then
					Return New FEGRUView(DirectCast(parentRow, FEGRURowView), parentRelation)
				ElseIf TypeOf parentRow Is FEGRUTable.FEGRURow Then
					Return New FEGRUView(DirectCast(parentRow, FEGRUTable.FEGRURow), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' The row's RowIdentifier is copied into the table's PrimaryKeyColumn, so each new row
			''' starts with a key equal to its identifier.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Every row created here passes through InitRow, which is how new rows receive their
			''' key.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New FEGRURow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(FEGRURow)
				End Get
			End Property

			''' <summary>
			''' The kind reported is fixed at DYNAMIC for every FEGRU table.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.DYNAMIC
				End Get
			End Property

			''' <summary>
			''' Each property casts _container to FEGRUTable to find its column. A row whose
			''' container is not a FEGRUTable throws InvalidCastException on any property access.
			''' </summary>
			Public Class FEGRURow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As FEGRUTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](DirectCast(_container, FEGRUTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, FEGRUTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](DirectCast(_container, FEGRUTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, FEGRUTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return [Get](DirectCast(_container, FEGRUTable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](DirectCast(_container, FEGRUTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](DirectCast(_container, FEGRUTable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, FEGRUTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](DirectCast(_container, FEGRUTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, FEGRUTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](DirectCast(_container, FEGRUTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, FEGRUTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](DirectCast(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return [Get](DirectCast(_container, FEGRUTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](DirectCast(_container, FEGRUTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class


		End Class
#End Region

		''' <summary>
		''' These fields stay Nothing until CreateColumns runs. The public read-only properties
		''' below return them unchanged.
		''' </summary>
		Protected _FEGRU_VALUEColumn As ModelColumn(Of String, String)
		Protected _FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _FEGRU_VALUEDBColumn As ModelColumn(Of String, String)

		''' <summary>
		''' All five constructors pass the view name "KOMU_FEGRU". This one binds the view directly
		''' to a table, while the others bind it to a parent row plus a relation.
		''' </summary>
		Public Sub New(ByVal mt As FEGRUTable)
			MyBase.new("KOMU_FEGRU", mt)
		End Sub

		Public Sub New(ByVal parentRow As KOMUView.KOMURowView, ByVal relation As ModelRelation)
			MyBase.New("KOMU_FEGRU", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As KOMUView.KOMUTable.KOMURow, ByVal relation As ModelRelation)
			MyBase.New("KOMU_FEGRU", parentRow, relation)
		End Sub

		''' <summary>
		''' The parent can also be a FEGRU row or row view, not only a KOMU one.
		''' </summary>
		Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As ModelRelation)
			MyBase.New("KOMU_FEGRU", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As ModelRelation)
			MyBase.New("KOMU_FEGRU", parentRow, relation)
		End Sub

		''' <summary>
		''' The FEGRU table is looked up under the key "FEGRU" and cast with DirectCast, so an entry
		''' of another type throws InvalidCastException. Each view column wraps one source column of
		''' that table. PKEY, REFPKEY and IDX get no view column.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim wt As FEGRUTable = DirectCast(_tables.Value("FEGRU"), FEGRUTable)

			_FEGRU_VALUEColumn = New ModelColumn(Of String, String)("FEGRU_VALUE", wt.VALUEColumn, Nothing, Nothing)
			Columns.Add(_FEGRU_VALUEColumn)

			_FEGRU_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRU_VALUEFIC", wt.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_FEGRU_VALUEFICColumn)

			_FEGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRU_VALUEQMODE", wt.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_FEGRU_VALUEQMODEColumn)

			_FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", wt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)

			_FEGRU_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRU_VALUEDB", wt.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_FEGRU_VALUEDBColumn)

		End Sub

		Public ReadOnly Property FEGRU_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _FEGRU_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _FEGRU_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _FEGRU_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _FEGRU_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property FEGRU_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _FEGRU_VALUEDBColumn
			End Get
		End Property


		''' <summary>
		''' The inner row must be a FEGRURow, otherwise the cast throws. The resulting wrapper keeps
		''' a reference to this view as its container.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New FEGRURowView(Me, DirectCast(innerRow, FEGRUTable.FEGRURow))
		End Function

		''' <summary>
		''' The view reports FEGRURowView as its row type, while the underlying table reports
		''' FEGRURow.
		''' </summary>
		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(FEGRURowView)
			End Get
		End Property

		''' <summary>
		''' View auf 1 Datensatz
		''' </summary>
		Partial Public Class FEGRURowView
			Inherits ModelRowView

			''' <summary>
			''' Every property here reaches its column by casting _container to FEGRUView, so a row
			''' view only works inside that view. The DisplayName labels can differ from the
			''' property names: this property is shown as "FEGRU_DESC".
			''' </summary>
			<DisplayName("FEGRU_DESC")> Public Property FEGRU_VALUE As String
				Get
					Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEColumn, value)
				End Set
			End Property

			<DisplayName("VALUEFIC")> Public Property FEGRU_VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEFICColumn, value)
				End Set
			End Property

			<DisplayName("VALUEQMODE")> Public Property FEGRU_VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
				End Set
			End Property

			<DisplayName("VALUEINFOCONDPARAM")> Public Property FEGRU_VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' This property's DisplayName is just "FEGRU", not a VALUEDB label, so it is the one
			''' shown under the table's name.
			''' </summary>
			<DisplayName("FEGRU")> Public Property FEGRU_VALUEDB As String
				Get
					Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

End Namespace
