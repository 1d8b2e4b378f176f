' Presents one child table of ADRS rows as a view that exposes five of the table's string columns
' under names prefixed with "BETRGRBER_". The nested table class declares eight columns and gives
' every row it creates a primary key equal to that row's identifier. Its CreateView chooses a view
' constructor by the runtime type of the parent row. CreateColumns builds the view's columns from
' the table stored under the key "BETRGRBER". The row view reads and writes values through those
' view columns, so they must exist before any row view property is used.
Namespace BaseTypes.P6.ADRS
	Partial Public Class BETRGRBERView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' These five view columns are set only in CreateColumns. Until that runs, the matching
		''' public properties below return Nothing.
		''' </summary>
		Protected _BETRGRBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _BETRGRBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _BETRGRBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _BETRGRBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _BETRGRBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

		''' <summary>
		''' This constructor is for a view with no parent row. Every constructor passes the same
		''' view name, "ADRS_BETRGRBER", to the base class.
		''' </summary>
		Public Sub New(ByVal mt As BETRGRBERTable)
			MyBase.New("ADRS_BETRGRBER", mt)
		End Sub

		''' <summary>
		''' The four parent-row overloads differ only in the parameter type. CreateView below picks
		''' among them by testing the parent row's runtime type.
		''' </summary>
		Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("ADRS_BETRGRBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("ADRS_BETRGRBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BETRGRBERView.BETRGRBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("ADRS_BETRGRBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BETRGRBERView.BETRGRBERTable.BETRGRBERRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("ADRS_BETRGRBER", parentRow, relation)
		End Sub

		Protected Overrides Sub CreateColumns()
			' The key "BETRGRBER" matches the name the table constructors pass to their base. If
			' that entry is missing or is not a BETRGRBERTable, CType fails here and no view
			' columns are created.
			Dim c As BETRGRBERView.BETRGRBERTable = CType(_tables.Value("BETRGRBER"), BETRGRBERView.BETRGRBERTable)
			' Each view column takes its prefixed name and wraps the source column of the same
			' suffix. For example, "BETRGRBER_VALUE" reads c.VALUEColumn. The order of the Add
			' calls sets the column positions in this view.
			_BETRGRBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BETRGRBER_VALUE", c.VALUEColumn, Nothing, Nothing)
			Columns.Add(_BETRGRBER_VALUEColumn)
			_BETRGRBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BETRGRBER_VALUEFIC", c.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_BETRGRBER_VALUEFICColumn)
			_BETRGRBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BETRGRBER_VALUEQMODE", c.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_BETRGRBER_VALUEQMODEColumn)
			_BETRGRBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BETRGRBER_VALUEINFOCONDPARAM", c.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_BETRGRBER_VALUEINFOCONDPARAMColumn)
			_BETRGRBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BETRGRBER_VALUEDB", c.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_BETRGRBER_VALUEDBColumn)
		End Sub

		Public ReadOnly Property BETRGRBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _BETRGRBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property BETRGRBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _BETRGRBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property BETRGRBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _BETRGRBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property BETRGRBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _BETRGRBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property BETRGRBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _BETRGRBER_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' The inner row is cast to BETRGRBERRow, so a row of any other table type fails this
		''' conversion instead of producing a row view.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New BETRGRBERView.BETRGRBERRowView(Me, CType(innerRow, BETRGRBERView.BETRGRBERTable.BETRGRBERRow))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(BETRGRBERRowView)
			End Get
		End Property

		#Region "Class BETRGRBERTable"
		Public Class BETRGRBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Only PKEY is flagged as the primary key. InitRow fills it for each row made by
			''' NewRow, so callers do not supply a key.
			''' </summary>
			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

			''' <summary>
			''' This parameterless constructor is protected and serves Clone. Both constructors
			''' register the columns before calling InitClass, so InitClass already sees all eight
			''' columns.
			''' </summary>
			Protected Sub New()
				MyBase.New("BETRGRBER")
				AddColumns()
				InitClass()
			End Sub

			Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
				MyBase.New("BETRGRBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The clone starts as a new table built without a parent table, and InitClone is then
			''' applied to it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New BETRGRBERTable)
			End Function

			''' <summary>
			''' The Add order fixes the column positions: PKEY is first, REFPKEY second, IDX third,
			''' and the five value columns follow in declaration order.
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
			''' A Nothing parent yields a root view over this table. An ADRS row, either as a row
			''' view or as a table row, yields a child view. A BETRGRBER row of either form lets the
			''' view nest under a row of its own kind. Any other parent type falls through to the
			''' base implementation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then Return New BETRGRBERView(Me)
				If TypeOf parentRow Is ADRSView.ADRSRowView Then Return New BETRGRBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
				If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then Return New BETRGRBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
				If TypeOf parentRow Is BETRGRBERView.BETRGRBERRowView Then Return New BETRGRBERView(DirectCast(parentRow, BETRGRBERView.BETRGRBERRowView), parentRelation)
				If TypeOf parentRow Is BETRGRBERView.BETRGRBERTable.BETRGRBERRow Then Return New BETRGRBERView(DirectCast(parentRow, BETRGRBERView.BETRGRBERTable.BETRGRBERRow), parentRelation)
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' The row's own identifier becomes its key value. Two rows from NewRow therefore
				' get distinct keys as long as their RowIdentifier values differ.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' Creating the typed row and passing it straight to InitRow ensures that no row
				' returned from here lacks its key.
				Return InitRow(New BETRGRBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(BETRGRBERTable.BETRGRBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					' Every instance reports ExtensionTable, whichever constructor built it.
					Return PatConstants.enumTableKind.ExtensionTable
				End Get
			End Property

			''' <summary>
			''' Each typed accessor casts _container to BETRGRBERTable to find its column. Using a
			''' row whose container is another table type fails with an InvalidCastException on the
			''' first property access.
			''' </summary>
			Public Class BETRGRBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As BETRGRBERView.BETRGRBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, BETRGRBERTable).PKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, BETRGRBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, BETRGRBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, BETRGRBERTable).REFPKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' IDX is the only non-string column. Reads and writes go through the Int32 column
				''' declared with the argument 0.
				''' </summary>
				Public Property IDX As Int32
					Get
						Return MyBase.Get(DirectCast(_container, BETRGRBERTable).IDXColumn)
					End Get
					Set(value As Int32)
						MyBase.Set(DirectCast(_container, BETRGRBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property VALUE As String
					Get
						Return MyBase.Get(DirectCast(_container, BETRGRBERTable).VALUEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, BETRGRBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC As String
					Get
						Return MyBase.Get(DirectCast(_container, BETRGRBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, BETRGRBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE As String
					Get
						Return MyBase.Get(DirectCast(_container, BETRGRBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, BETRGRBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM As String
					Get
						Return MyBase.Get(DirectCast(_container, BETRGRBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, BETRGRBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property VALUEDB As String
					Get
						Return MyBase.Get(DirectCast(_container, BETRGRBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, BETRGRBERTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class
		End Class
		#End Region

		#Region "Class BETRGRBERRowView"
		Partial Public Class BETRGRBERRowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' The display names do not always follow the property names. This property is labelled
			''' "BETRGRBER_DESC", and BETRGRBER_VALUEDB below is labelled "BETRGRBER", so a label
			''' shown to a user may not match the property behind it.
			''' </summary>
			<System.ComponentModel.DisplayName("BETRGRBER_DESC")> _
			Public Property BETRGRBER_VALUE As String
				Get
					' Row view accessors cast _container to BETRGRBERView and go through that
					' view's columns, not the table's. They depend on CreateColumns having already
					' set those columns.
					Return Me.Get(DirectCast(_container, BETRGRBERView).BETRGRBER_VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, BETRGRBERView).BETRGRBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("VALUEFIC")> _
			Public Property BETRGRBER_VALUEFIC As String
				Get
					Return Me.Get(DirectCast(_container, BETRGRBERView).BETRGRBER_VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, BETRGRBERView).BETRGRBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("VALUEQMODE")> _
			Public Property BETRGRBER_VALUEQMODE As String
				Get
					Return Me.Get(DirectCast(_container, BETRGRBERView).BETRGRBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, BETRGRBERView).BETRGRBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
			Public Property BETRGRBER_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(DirectCast(_container, BETRGRBERView).BETRGRBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, BETRGRBERView).BETRGRBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' The label "BETRGRBER" sits on the VALUEDB column, not on the VALUE column, whose
			''' label is "BETRGRBER_DESC".
			''' </summary>
			<System.ComponentModel.DisplayName("BETRGRBER")> _
			Public Property BETRGRBER_VALUEDB As String
				Get
					' This getter reads through the view column built from c.VALUEDBColumn in
					' CreateColumns, so it returns what the underlying VALUEDB cell holds.
					Return Me.Get(DirectCast(_container, BETRGRBERView).BETRGRBER_VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, BETRGRBERView).BETRGRBER_VALUEDBColumn, value)
				End Set
			End Property

		End Class
		#End Region

	End Class
End Namespace
