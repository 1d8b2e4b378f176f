' Presents a child table under the STAK namespace as a view that exposes five string value columns
' under names prefixed with FIXPROG1BER_. The nested FIXPROG1BERTable holds all eight raw columns
' (key, parent key, index and values), creates rows, stamps each new row's key, and picks a view
' constructor from the runtime type of a parent row. CreateColumns links each view column to its
' table column, and FIXPROG1BERRowView reads and writes values through those view columns. The
' view column fields stay Nothing until CreateColumns has run, so the accessor properties return
' Nothing before then.
Namespace BaseTypes.P6.STAK
Public Class FIXPROG1BERView
	Inherits ObroFen.Data.Specialized.ModelView
#Region "Column declarations"
	''' <summary>
	''' Only the five value columns get view fields; PKEY, REFPKEY and IDX stay reachable only
	''' through the table and its rows.
	''' </summary>
	Protected _FIXPROG1BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _FIXPROG1BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _FIXPROG1BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _FIXPROG1BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _FIXPROG1BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
#End Region

	''' <summary>
	''' Creates a new view on the specified table
	''' </summary>
	Public Sub New(mt As FIXPROG1BERTable)
		' Every constructor passes the same view name to the base class, so all views built here
		' share one name whatever their parent.
		MyBase.New("STAK_FIXPROG1BER", mt)
	End Sub

	''' <summary>
	''' Creates a new referencing view on the specified schema item
	''' with unknown/primary parent table.
	''' </summary>
	Public Sub New(parentRow As STAKView.STAKRowView, relation As ObroFen.Data.ModelRelation)
		' The four parent-row overloads differ only in the parameter type, and CreateView chooses
		' between them by testing the parent row's runtime type.
		MyBase.New("STAK_FIXPROG1BER", parentRow, relation)
	End Sub

	''' <summary>
	''' Creates a new referencing view on the specified schema item
	''' with unknown/primary parent table.
	''' </summary>
	Public Sub New(parentRow As STAKView.STAKTable.STAKRow, relation As ObroFen.Data.ModelRelation)
		MyBase.New("STAK_FIXPROG1BER", parentRow, relation)
	End Sub

	''' <summary>
	''' Creates a new referencing view on the specified schema item
	''' with unknown/primary parent table.
	''' </summary>
	Public Sub New(parentRow As FIXPROG1BERRowView, relation As ObroFen.Data.ModelRelation)
		MyBase.New("STAK_FIXPROG1BER", parentRow, relation)
	End Sub

	''' <summary>
	''' Creates a new referencing view on the specified schema item
	''' with unknown/primary parent table.
	''' </summary>
	Public Sub New(parentRow As FIXPROG1BERTable.FIXPROG1BERRow, relation As ObroFen.Data.ModelRelation)
		MyBase.New("STAK_FIXPROG1BER", parentRow, relation)
	End Sub

	''' <summary>
	''' Creates all columns defined for this table.
	''' </summary>
	Protected Overrides Sub CreateColumns()
		' The key "FIXPROG1BER" is the name the table passes to its base constructor. The CType
		' throws InvalidCastException if that entry holds a table of any other type.
		Dim mt = CType(_tables.Value("FIXPROG1BER"), FIXPROG1BERTable)
		' Each view column gets the FIXPROG1BER_ prefixed name and wraps the table column of the
		' same suffix, so VALUE in the table appears as FIXPROG1BER_VALUE in the view.
		_FIXPROG1BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FIXPROG1BER_VALUE", mt.VALUEColumn)
		' Columns are added in the same order as the fields are assigned, which fixes their order
		' in the view's Columns collection.
		Columns.Add(_FIXPROG1BER_VALUEColumn)
		_FIXPROG1BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FIXPROG1BER_VALUEFIC", mt.VALUEFICColumn)
		Columns.Add(_FIXPROG1BER_VALUEFICColumn)
		_FIXPROG1BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FIXPROG1BER_VALUEQMODE", mt.VALUEQMODEColumn)
		Columns.Add(_FIXPROG1BER_VALUEQMODEColumn)
		_FIXPROG1BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FIXPROG1BER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
		Columns.Add(_FIXPROG1BER_VALUEINFOCONDPARAMColumn)
		_FIXPROG1BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FIXPROG1BER_VALUEDB", mt.VALUEDBColumn)
		Columns.Add(_FIXPROG1BER_VALUEDBColumn)
	End Sub


	Public ReadOnly Property FIXPROG1BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _FIXPROG1BER_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property FIXPROG1BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _FIXPROG1BER_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property FIXPROG1BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _FIXPROG1BER_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property FIXPROG1BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _FIXPROG1BER_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property FIXPROG1BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _FIXPROG1BER_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' Wraps a table row in a row view bound to this view. Any inner row that is not a
	''' FIXPROG1BERRow makes the CType throw.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
		Return New FIXPROG1BERRowView(Me, CType(innerRow, FIXPROG1BERTable.FIXPROG1BERRow))
	End Function

	''' <summary>
	''' Reports the row view type rather than the table row type, matching what NewRow creates.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(FIXPROG1BERRowView)
		End Get
	End Property

#Region "Table class declaration"
	''' <summary>
	''' Holds the raw child rows: PKEY is the key column, and REFPKEY and IDX sit beside the five
	''' value columns that the view re-exposes.
	''' </summary>
	Public Class FIXPROG1BERTable
		Inherits ObroFen.Data.Specialized.ModelTable
		Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
		Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
		Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
		''' <summary>
		''' AddColumns runs before InitClass in both constructors, so the columns are already
		''' registered when InitClass runs.
		''' </summary>
		Protected Sub New()
			MyBase.New("FIXPROG1BER")
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Takes the STAK parent table; the protected constructor above has no parent and is what
		''' Clone uses.
		''' </summary>
		Public Sub New(parentTable As STAKView.STAKTable)
			MyBase.New("FIXPROG1BER", parentTable)
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Clone starts from an empty parentless table and lets InitClone copy state onto it.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New FIXPROG1BERTable())
		End Function

		''' <summary>
		''' Registration order decides column positions: PKEY first, then REFPKEY, IDX and the value
		''' columns.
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

		Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' The branches are tested in order. With no parent row the view covers this table
			' alone; a STAKRowView parent, for example, takes the second branch.
			If parentRow Is Nothing Then
				Return New FIXPROG1BERView(Me)
			ElseIf TypeOf parentRow Is STAKView.STAKRowView Then
				Return New FIXPROG1BERView(CType(parentRow, STAKView.STAKRowView), parentRelation)
			ElseIf TypeOf parentRow Is STAKView.STAKTable.STAKRow Then
				Return New FIXPROG1BERView(CType(parentRow, STAKView.STAKTable.STAKRow), parentRelation)
			ElseIf TypeOf parentRow Is FIXPROG1BERView.FIXPROG1BERRowView Then
				Return New FIXPROG1BERView(CType(parentRow, FIXPROG1BERView.FIXPROG1BERRowView), parentRelation)
			ElseIf TypeOf parentRow Is FIXPROG1BERView.FIXPROG1BERTable.FIXPROG1BERRow Then
				Return New FIXPROG1BERView(CType(parentRow, FIXPROG1BERView.FIXPROG1BERTable.FIXPROG1BERRow), parentRelation)
			End If
			' A parent row matching none of the four types falls back to the base implementation.
			Return MyBase.CreateView(parentRelation, parentRow)
		End Function

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Copies the row's identifier into the base class's PrimaryKeyColumn, so each row made
			' by NewRow starts with a key value.
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New FIXPROG1BERRow(Me))
		End Function
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(FIXPROG1BERRow)
			End Get
		End Property
		''' <summary>
		''' Marks this table as a child table, which fits its REFPKEY column and its STAK parent
		''' constructor.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.ChildTable
			End Get
		End Property
		''' <summary>
		''' Typed accessors over one raw row. Each property casts the row's container to
		''' FIXPROG1BERTable and reads or writes the matching column.
		''' </summary>
		Public Class FIXPROG1BERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As FIXPROG1BERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					' The cast throws InvalidCastException if the row's container is not a
					' FIXPROG1BERTable.
					Return [Get](CType(_container, FIXPROG1BERTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, FIXPROG1BERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return [Get](CType(_container, FIXPROG1BERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, FIXPROG1BERTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' IDX is the only non-string column; it is typed Integer here and in its column
			''' declaration.
			''' </summary>
			Public Property IDX As Integer
				Get
					Return [Get](CType(_container, FIXPROG1BERTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](CType(_container, FIXPROG1BERTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return [Get](CType(_container, FIXPROG1BERTable).VALUEColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, FIXPROG1BERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return [Get](CType(_container, FIXPROG1BERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, FIXPROG1BERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return [Get](CType(_container, FIXPROG1BERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, FIXPROG1BERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](CType(_container, FIXPROG1BERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, FIXPROG1BERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return [Get](CType(_container, FIXPROG1BERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, FIXPROG1BERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class
	End Class
#End Region

#Region "Row class declaration"
	''' <summary>
	''' Row accessors that go through the view's columns rather than the table's, so each property
	''' uses the FIXPROG1BER_ prefixed column.
	''' </summary>
	Public Class FIXPROG1BERRowView
		Inherits ObroFen.Data.ModelRowView


		''' <summary>
		''' The display name differs from the property name: FIXPROG1BER_VALUE is shown as
		''' FIXPROG1BER_DESC.
		''' </summary>
		<System.ComponentModel.DisplayName("FIXPROG1BER_DESC")>
		Public Property FIXPROG1BER_VALUE As String
			Get
				' A Nothing result here can come from the column field itself if the view has not
				' yet run CreateColumns.
				Return [Get](CType(_container, FIXPROG1BERView).FIXPROG1BER_VALUEColumn)
			End Get
			Set(value As String)
				[Set](CType(_container, FIXPROG1BERView).FIXPROG1BER_VALUEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("VALUEFIC")>
		Public Property FIXPROG1BER_VALUEFIC As String
			Get
				Return [Get](CType(_container, FIXPROG1BERView).FIXPROG1BER_VALUEFICColumn)
			End Get
			Set(value As String)
				[Set](CType(_container, FIXPROG1BERView).FIXPROG1BER_VALUEFICColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("VALUEQMODE")>
		Public Property FIXPROG1BER_VALUEQMODE As String
			Get
				Return [Get](CType(_container, FIXPROG1BERView).FIXPROG1BER_VALUEQMODEColumn)
			End Get
			Set(value As String)
				[Set](CType(_container, FIXPROG1BERView).FIXPROG1BER_VALUEQMODEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
		Public Property FIXPROG1BER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](CType(_container, FIXPROG1BERView).FIXPROG1BER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				[Set](CType(_container, FIXPROG1BERView).FIXPROG1BER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>
		''' FIXPROG1BER_VALUEDB is displayed as FIXPROG1BER, while VALUEFIC, VALUEQMODE and
		''' VALUEINFOCONDPARAM keep their unprefixed names.
		''' </summary>
		<System.ComponentModel.DisplayName("FIXPROG1BER")>
		Public Property FIXPROG1BER_VALUEDB As String
			Get
				Return [Get](CType(_container, FIXPROG1BERView).FIXPROG1BER_VALUEDBColumn)
			End Get
			Set(value As String)
				[Set](CType(_container, FIXPROG1BERView).FIXPROG1BER_VALUEDBColumn, value)
			End Set
		End Property


	End Class
#End Region
End Class
End Namespace
