Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic
Imports PatConstants

Namespace BaseTypes.P6.STAK
Partial Public Class DARSTBERView
	Inherits ObroFen.Data.Specialized.ModelView
#Region "Constructors/Initializers"
	''' <summary>
	''' Initializes a new instance of the View for the base member table.
	''' </summary>
	''' <param name="mt">Table to construct the View upon.</param>

	Public Sub New(ByVal mt As DARSTBERTable)
		' Every constructor passes the same view name "STAK_DARSTBER". Only the parent argument
		' changes between them.
		MyBase.New("STAK_DARSTBER", mt)
	End Sub

	''' <summary>
	''' Initializes a new instance of a child View of a base Table.
	''' </summary>
	''' <param name="parentRow">Base row that is parent to this View's Table.</param>
	''' <param name="relation">Relation where parentRow is parent and this View's Table is child.</param>

	Public Sub New(ByVal parentRow As STAKView.STAKRowView, ByVal relation As ModelRelation)
		' This constructor is used when the parent is a row view of the STAK view and not a raw
		' STAK table row.
		MyBase.New("STAK_DARSTBER", parentRow, relation)
	End Sub

	''' <summary>
	''' Initializes a new instance of a child View of a base Table.
	''' </summary>
	''' <param name="parentRow">Base row that is parent to this View's Table.</param>
	''' <param name="relation">Relation where parentRow is parent and this View's Table is child.</param>

	Public Sub New(ByVal parentRow As STAKView.STAKTable.STAKRow, ByVal relation As ModelRelation)
		MyBase.New("STAK_DARSTBER", parentRow, relation)
	End Sub

	''' <summary>
	''' Initializes a new instance of a child View of another View of a base Table.
	''' </summary>
	''' <param name="parentRow">View that is parent to this View's Table.</param>
	''' <param name="relation">Relation where parentRow is parent and this View's Table is child.</param>

	Public Sub New(ByVal parentRow As DARSTBERRowView, ByVal relation As ModelRelation)
		' Here a DARSTBER row view acts as parent, so DARSTBER rows can nest under other DARSTBER
		' rows through the given relation.
		MyBase.New("STAK_DARSTBER", parentRow, relation)
	End Sub

	''' <summary>
	''' Initializes a new instance of a child View of another View of a base Table.
	''' </summary>
	''' <param name="parentRow">View that is parent to this View's Table.</param>
	''' <param name="relation">Relation where parentRow is parent and this View's Table is child.</param>

	Public Sub New(ByVal parentRow As DARSTBERTable.DARSTBERRow, ByVal relation As ModelRelation)
		MyBase.New("STAK_DARSTBER", parentRow, relation)
	End Sub

	''' <summary>	  
	''' Initializes columns for this View.
	''' </summary>	 

	Protected Overrides Sub CreateColumns()
		' The key "DARSTBER" matches the name this table passes to its base constructor.
		' DirectCast throws if the entry found is not a DARSTBERTable.
		Dim mt As DARSTBERTable = DirectCast(Me._tables.Value("DARSTBER"), DARSTBERTable)

		' The view maps only five of the table's eight columns. PKEY, REFPKEY and IDX have no view
		' column, so row views cannot read them through this view.
		_DARSTBER_VALUEColumn = New ModelColumn(Of String, String)("DARSTBER_VALUE", mt.VALUEColumn)
		MyBase.Columns.Add(Me._DARSTBER_VALUEColumn)

		_DARSTBER_VALUEFICColumn = New ModelColumn(Of String, String)("DARSTBER_VALUEFIC", mt.VALUEFICColumn)
		MyBase.Columns.Add(Me._DARSTBER_VALUEFICColumn)

		_DARSTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DARSTBER_VALUEQMODE", mt.VALUEQMODEColumn)
		MyBase.Columns.Add(Me._DARSTBER_VALUEQMODEColumn)

		_DARSTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DARSTBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
		MyBase.Columns.Add(Me._DARSTBER_VALUEINFOCONDPARAMColumn)

		_DARSTBER_VALUEDBColumn = New ModelColumn(Of String, String)("DARSTBER_VALUEDB", mt.VALUEDBColumn)
		MyBase.Columns.Add(Me._DARSTBER_VALUEDBColumn)

	End Sub


	''' <summary>
	''' This is set only by CreateColumns, so it stays Nothing until that method has run. The other
	''' column fields below follow the same rule.
	''' </summary>
	Protected _DARSTBER_VALUEColumn As ModelColumn(Of String, String)
	''' <summary>	  
	''' Gets the ObroFen.Data.Generic.ModelColumn which corresponds to the base DARSTBERTable.VALUEColumn. 
	''' </summary>	 

	Public ReadOnly Property DARSTBER_VALUEColumn() As ModelColumn(Of String, String)
		Get
			Return Me._DARSTBER_VALUEColumn
		End Get
	End Property

	Protected _DARSTBER_VALUEFICColumn As ModelColumn(Of String, String)
	''' <summary>	  
	''' Gets the ObroFen.Data.Generic.ModelColumn which corresponds to the base DARSTBERTable.VALUEFICColumn. 
	''' </summary>	 

	Public ReadOnly Property DARSTBER_VALUEFICColumn() As ModelColumn(Of String, String)
		Get
			Return Me._DARSTBER_VALUEFICColumn
		End Get
	End Property

	Protected _DARSTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
	''' <summary>	  
	''' Gets the ObroFen.Data.Generic.ModelColumn which corresponds to the base DARSTBERTable.VALUEQMODEColumn. 
	''' </summary>	 

	Public ReadOnly Property DARSTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
		Get
			Return Me._DARSTBER_VALUEQMODEColumn
		End Get
	End Property

	Protected _DARSTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	''' <summary>	  
	''' Gets the ObroFen.Data.Generic.ModelColumn which corresponds to the base DARSTBERTable.VALUEINFOCONDPARAMColumn. 
	''' </summary>	 

	Public ReadOnly Property DARSTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
		Get
			Return Me._DARSTBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Protected _DARSTBER_VALUEDBColumn As ModelColumn(Of String, String)
	''' <summary>	  
	''' Gets the ObroFen.Data.Generic.ModelColumn which corresponds to the base DARSTBERTable.VALUEDBColumn. 
	''' </summary>	 

	Public ReadOnly Property DARSTBER_VALUEDBColumn() As ModelColumn(Of String, String)
		Get
			Return Me._DARSTBER_VALUEDBColumn
		End Get
	End Property

#End Region

#Region "View Properties/Methods"
	''' <summary>
	'''	Creates a new Row View wrapping the given inner Row.
	''' </summary>
	''' <param name="innerRow">Row of the base Table to be wrapped.</param>
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		' CType throws if innerRow is not a DARSTBERRow. That means only rows from a DARSTBERTable
		' can be wrapped.
		Return New DARSTBERRowView(Me, CType(innerRow, DARSTBERTable.DARSTBERRow))
	End Function

	''' <summary>Gets the runtime type of the Row View for this View.</summary>
	Public Overrides ReadOnly Property RowType() As System.Type
		Get
			' This must stay in step with the type that NewRow creates.
			Return GetType(DARSTBERRowView)
		End Get
	End Property

#End Region

#Region "Table/Row Classes"
	''' <summary>
	''' Inner class for the base Table.
	''' </summary>
	Public Class DARSTBERTable
		Inherits ObroFen.Data.Specialized.ModelTable
#Region "Constructors/Initializers"
		''' <summary>
		''' Initializes a new instance of the Table class.
		''' </summary>		
		Protected Sub New()
			' This constructor has no parent table. Clone uses it, so a cloned table has no link
			' to a STAKTable.
			MyBase.New("DARSTBER")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Initializes a new instance of a child Table of a base Table.
		''' </summary>
		''' <param name="parentTable">Base Table of which this table is child.</param>	  
		Public Sub New(ByVal parentTable As STAKView.STAKTable)
			MyBase.New("DARSTBER", parentTable)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Gets a copy of the current Table schema, with no data.
		''' </summary>		
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The copy gets a fresh schema from AddColumns. No rows come from this table.
			Return MyBase.InitClone(New DARSTBERTable())
		End Function

#End Region

#Region "Schema for table DARSTBER"
		''' <summary>
		''' PKEY is the only column flagged as primary key. InitRow fills the primary key from the
		''' row identifier.
		''' </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
		''' <summary>
		''' IDX is the only Integer column. Every other column in this table holds a String.
		''' </summary>
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

		''' <summary>Adds columns defined for table DARSTBER to the Columns collection.</summary>
		Protected Sub AddColumns()
			Columns.Add(Me.PKEYColumn)
			Columns.Add(Me.REFPKEYColumn)
			Columns.Add(Me.IDXColumn)
			Columns.Add(Me.VALUEColumn)
			Columns.Add(Me.VALUEFICColumn)
			Columns.Add(Me.VALUEQMODEColumn)
			Columns.Add(Me.VALUEINFOCONDPARAMColumn)
			Columns.Add(Me.VALUEDBColumn)
		End Sub

#End Region

		''' <summary>
		'''	Creates a new instance of the View with the given parent and relation.
		''' </summary>	 
		''' <param name="parentRelation">ModelRelation where which DARSTBERTable is the child.</param>
		''' <param name="parentRow">A row from parentRelation, where DARSTBERTable is the child.</param>	 
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
			' With no parent row, the view wraps this table directly. Each typed branch below
			' picks the matching constructor. Any other parent type falls through to the base
			' implementation.
			If parentRow Is Nothing Then
				Return New DARSTBERView(Me)
			ElseIf TypeOf parentRow Is STAKView.STAKRowView Then
				Return New DARSTBERView(CType(parentRow, STAKView.STAKRowView), parentRelation)
			ElseIf TypeOf parentRow Is STAKView.STAKTable.STAKRow Then
				Return New DARSTBERView(CType(parentRow, STAKView.STAKTable.STAKRow), parentRelation)
			ElseIf TypeOf parentRow Is DARSTBERRowView Then
				Return New DARSTBERView(CType(parentRow, DARSTBERRowView), parentRelation)
			ElseIf TypeOf parentRow Is DARSTBERTable.DARSTBERRow Then
				Return New DARSTBERView(CType(parentRow, DARSTBERTable.DARSTBERRow), parentRelation)
			End If
			' This line is reached only when parentRow is not Nothing and matches none of the four
			' types above.
			Return MyBase.CreateView(parentRelation, parentRow)
		End Function

		''' <summary>
		'''	Do not modify the Table's schema, just init some values.
		''' </summary>
		''' <param name="result">The newly created Row to be initialized.</param>	
		Protected Overloads Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Every new row gets its primary key from its RowIdentifier, so a key exists before
			' any value is set. NewRow sends each fresh DARSTBERRow through here.
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		'''	Creates a new instance of Row and initializes it with InitRow().
		''' </summary>		
		Public Overrides Function NewRow() As ModelRowBase
			Return Me.InitRow(New DARSTBERRow(Me))
		End Function

		''' <summary>Gets the runtime type of the Row for this Table.</summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				' This must stay in step with the type that NewRow creates.
				Return GetType(DARSTBERRow)
			End Get
		End Property

		''' <summary>Gets TableKind value of this Table's instance.</summary>
		Public Overrides ReadOnly Property TableKind() As enumTableKind
			Get
				' This table is marked Persistent, unlike tables that report another
				' enumTableKind.
				Return enumTableKind.Persistent
			End Get
		End Property

#Region "Row Property Provider Class for Table DARSTBER"
		Public Class DARSTBERRow
			Inherits ObroFen.Data.ModelRow
			Public Sub New(ByVal table As DARSTBERTable)
				MyBase.New(table)
			End Sub

#Region "Table Columns"
			''' <summary>Gets the value stored in Column DARSTBERTable.PKEYColumn.</summary>
			Public Property PKEY() As String
				Get
					' CType throws if the row's container is not a DARSTBERTable. The other
					' properties below follow the same rule.
					Return Me.Get(Of String)(CType(_container, DARSTBERTable).PKEYColumn)
				End Get
				Set(ByVal pVal As String)
					Me.Set(Of String)(CType(_container, DARSTBERTable).PKEYColumn, pVal)
				End Set
			End Property

			''' <summary>Gets the value stored in Column DARSTBERTable.REFPKEYColumn.</summary>
			Public Property REFPKEY() As String
				Get
					Return Me.Get(Of String)(CType(_container, DARSTBERTable).REFPKEYColumn)
				End Get
				Set(ByVal pVal As String)
					Me.Set(Of String)(CType(_container, DARSTBERTable).REFPKEYColumn, pVal)
				End Set
			End Property

			''' <summary>Gets the value stored in Column DARSTBERTable.IDXColumn.</summary>
			Public Property IDX() As Integer
				Get
					Return Me.Get(Of Integer)(CType(_container, DARSTBERTable).IDXColumn)
				End Get
				Set(ByVal pVal As Integer)
					Me.Set(Of Integer)(CType(_container, DARSTBERTable).IDXColumn, pVal)
				End Set
			End Property

			''' <summary>Gets the value stored in Column DARSTBERTable.VALUEColumn.</summary>
			Public Property VALUE() As String
				Get
					Return Me.Get(Of String)(CType(_container, DARSTBERTable).VALUEColumn)
				End Get
				Set(ByVal pVal As String)
					Me.Set(Of String)(CType(_container, DARSTBERTable).VALUEColumn, pVal)
				End Set
			End Property

			''' <summary>Gets the value stored in Column DARSTBERTable.VALUEFICColumn.</summary>
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(Of String)(CType(_container, DARSTBERTable).VALUEFICColumn)
				End Get
				Set(ByVal pVal As String)
					Me.Set(Of String)(CType(_container, DARSTBERTable).VALUEFICColumn, pVal)
				End Set
			End Property

			''' <summary>Gets the value stored in Column DARSTBERTable.VALUEQMODEColumn.</summary>
			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(Of String)(CType(_container, DARSTBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal pVal As String)
					Me.Set(Of String)(CType(_container, DARSTBERTable).VALUEQMODEColumn, pVal)
				End Set
			End Property

			''' <summary>Gets the value stored in Column DARSTBERTable.VALUEINFOCONDPARAMColumn.</summary>
			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(Of String)(CType(_container, DARSTBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal pVal As String)
					Me.Set(Of String)(CType(_container, DARSTBERTable).VALUEINFOCONDPARAMColumn, pVal)
				End Set
			End Property

			''' <summary>Gets the value stored in Column DARSTBERTable.VALUEDBColumn.</summary>
			Public Property VALUEDB() As String
				Get
					Return Me.Get(Of String)(CType(_container, DARSTBERTable).VALUEDBColumn)
				End Get
				Set(ByVal pVal As String)
					Me.Set(Of String)(CType(_container, DARSTBERTable).VALUEDBColumn, pVal)
				End Set
			End Property

#End Region

		End Class

#End Region

	End Class

#Region "Row View Property Provider Class for View DARSTBER"
	Partial Public Class DARSTBERRowView
		Inherits ModelRowView

		''' <summary>
		''' The display name is a caption only and differs from the property name. Binding goes
		''' through DARSTBER_VALUEColumn of the view, which maps to the table's VALUEColumn.
		''' </summary>
		<System.ComponentModel.DisplayName("DARSTBER_DESC")>
		Public Property DARSTBER_VALUE() As String
			Get
				' The value is read through the view column, not directly from the table column.
				' CType throws if the container is not a DARSTBERView.
				Return Me.Get(Of String)(CType(_container, DARSTBERView).DARSTBER_VALUEColumn)
			End Get
			Set(ByVal pVal As String)
				Me.Set(Of String)(CType(_container, DARSTBERView).DARSTBER_VALUEColumn, pVal)
			End Set
		End Property


		<System.ComponentModel.DisplayName("VALUEFIC")>
		Public Property DARSTBER_VALUEFIC() As String
			Get
				Return Me.Get(Of String)(CType(_container, DARSTBERView).DARSTBER_VALUEFICColumn)
			End Get
			Set(ByVal pVal As String)
				Me.Set(Of String)(CType(_container, DARSTBERView).DARSTBER_VALUEFICColumn, pVal)
			End Set
		End Property


		<System.ComponentModel.DisplayName("VALUEQMODE")>
		Public Property DARSTBER_VALUEQMODE() As String
			Get
				Return Me.Get(Of String)(CType(_container, DARSTBERView).DARSTBER_VALUEQMODEColumn)
			End Get
			Set(ByVal pVal As String)
				Me.Set(Of String)(CType(_container, DARSTBERView).DARSTBER_VALUEQMODEColumn, pVal)
			End Set
		End Property


		<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
		Public Property DARSTBER_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(_container, DARSTBERView).DARSTBER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal pVal As String)
				Me.Set(Of String)(CType(_container, DARSTBERView).DARSTBER_VALUEINFOCONDPARAMColumn, pVal)
			End Set
		End Property


		''' <summary>
		''' This caption reads "DARSTBER", not the property name. It labels the value mapped from
		''' the table's VALUEDBColumn.
		''' </summary>
		<System.ComponentModel.DisplayName("DARSTBER")>
		Public Property DARSTBER_VALUEDB() As String
			Get
				Return Me.Get(Of String)(CType(_container, DARSTBERView).DARSTBER_VALUEDBColumn)
			End Get
			Set(ByVal pVal As String)
				Me.Set(Of String)(CType(_container, DARSTBERView).DARSTBER_VALUEDBColumn, pVal)
			End Set
		End Property

	End Class
#End Region
#End Region
End Class
End Namespace
