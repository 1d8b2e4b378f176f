' Provides typed access to a sub-table of string columns and to a view over it. SSTIDBERTable
' holds thirteen columns: a primary key, REFPKEY, an integer IDX and ten string fields.
' SSTIDBERView exposes those ten string fields as "SSTIDBER_"-prefixed view columns, each bound to
' its table column in CreateColumns. A view is rooted either at the table itself or at a parent
' row through a ModelRelation, and CreateView chooses the constructor from the parent row's
' runtime type. Rows flow from the table's SSTIDBERRow into SSTIDBERRowView through NewRow. The
' row view reads and writes through the view's columns, so both layers share one set of stored
' values.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.VGAR

	''' <summary>
	''' Every view instance is registered under the name "VGAR_SSTIDBER", whichever constructor is
	''' used. Its columns mirror the table's string columns one for one. PKEY, REFPKEY and IDX have
	''' no view column.
	''' </summary>
	Public Class SSTIDBERView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' The column fields are assigned only in CreateColumns. Until that runs, the matching
		''' public properties return Nothing.
		''' </summary>
		Protected _SSTIDBER_IDColumn As ModelColumn(Of String, String)
		Protected _SSTIDBER_IDFICColumn As ModelColumn(Of String, String)
		Protected _SSTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
		Protected _SSTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _SSTIDBER_IDDBColumn As ModelColumn(Of String, String)
		Protected _SSTIDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _SSTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _SSTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _SSTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _SSTIDBER_VALUEDBColumn As ModelColumn(Of String, String)

		' Public Methods 
		Public Sub New(ByVal mt As SSTIDBERTable)
			' This is the root form of the view. It spans the whole table mt rather than rows
			' reached through a parent.
			MyBase.New("VGAR_SSTIDBER", mt)
		End Sub

		''' <summary>
		''' Builds a child view that is reached from a VGAR row view through relation. The overloads
		''' that follow differ only in the parent's type, which lets CreateView pass each row kind
		''' without a cast to a common base.
		''' </summary>
		Public Sub New(ByVal parentRow As VGARView.VGARRowView, ByVal relation As ModelRelation)
			MyBase.New("VGAR_SSTIDBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As VGARView.VGARTable.VGARRow, ByVal relation As ModelRelation)
			MyBase.New("VGAR_SSTIDBER", parentRow, relation)
		End Sub

		''' <summary>
		''' The parent may also be an SSTIDBER row view or row. That allows a relation from this
		''' table back to itself.
		''' </summary>
		Public Sub New(ByVal parentRow As SSTIDBERRowView, ByVal relation As ModelRelation)
			MyBase.New("VGAR_SSTIDBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As SSTIDBERTable.SSTIDBERRow, ByVal relation As ModelRelation)
			MyBase.New("VGAR_SSTIDBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Fetches the table stored under the key "SSTIDBER", which is the name both table
		''' constructors pass to MyBase.New. If that entry is not an SSTIDBERTable, CType throws,
		''' and none of the view columns get created.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim mt As SSTIDBERTable = CType(_tables.Value("SSTIDBER"), SSTIDBERTable)

			' Each view column pairs the prefixed view name with the table column that holds the
			' data. For example, "SSTIDBER_ID" reads mt.IDColumn. The two remaining arguments are
			' left as Nothing for every column here. Columns are added in the same order as the
			' table's string columns.
			Me._SSTIDBER_IDColumn = New ModelColumn(Of String, String)("SSTIDBER_ID", mt.IDColumn, Nothing, Nothing)
			Me.Columns.Add(Me._SSTIDBER_IDColumn)
			Me._SSTIDBER_IDFICColumn = New ModelColumn(Of String, String)("SSTIDBER_IDFIC", mt.IDFICColumn, Nothing, Nothing)
			Me.Columns.Add(Me._SSTIDBER_IDFICColumn)
			Me._SSTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("SSTIDBER_IDQMODE", mt.IDQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._SSTIDBER_IDQMODEColumn)
			Me._SSTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SSTIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._SSTIDBER_IDINFOCONDPARAMColumn)
			Me._SSTIDBER_IDDBColumn = New ModelColumn(Of String, String)("SSTIDBER_IDDB", mt.IDDBColumn, Nothing, Nothing)
			Me.Columns.Add(Me._SSTIDBER_IDDBColumn)
			' The VALUE group repeats the ID group's five suffixes (plain, FIC, QMODE,
			' INFOCONDPARAM, DB). Both groups are built the same way.
			Me._SSTIDBER_VALUEColumn = New ModelColumn(Of String, String)("SSTIDBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._SSTIDBER_VALUEColumn)
			Me._SSTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("SSTIDBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(Me._SSTIDBER_VALUEFICColumn)
			Me._SSTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SSTIDBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._SSTIDBER_VALUEQMODEColumn)
			Me._SSTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SSTIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._SSTIDBER_VALUEINFOCONDPARAMColumn)
			Me._SSTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("SSTIDBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(Me._SSTIDBER_VALUEDBColumn)

		End Sub

		' Public Properties 
		Public ReadOnly Property SSTIDBER_IDColumn As ModelColumn(Of String, String)
			Get
				Return Me._SSTIDBER_IDColumn
			End Get
		End Property

		Public ReadOnly Property SSTIDBER_IDFICColumn As ModelColumn(Of String, String)
			Get
				Return Me._SSTIDBER_IDFICColumn
			End Get
		End Property

		Public ReadOnly Property SSTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
			Get
				Return Me._SSTIDBER_IDQMODEColumn
			End Get
		End Property

		Public ReadOnly Property SSTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return Me._SSTIDBER_IDINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property SSTIDBER_IDDBColumn As ModelColumn(Of String, String)
			Get
				Return Me._SSTIDBER_IDDBColumn
			End Get
		End Property

		Public ReadOnly Property SSTIDBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return Me._SSTIDBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property SSTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return Me._SSTIDBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property SSTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return Me._SSTIDBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property SSTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return Me._SSTIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property SSTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return Me._SSTIDBER_VALUEDBColumn
			End Get
		End Property


		''' <summary>
		''' Wraps a table row in the typed row view. The CType throws unless innerRow is an
		''' SSTIDBERTable.SSTIDBERRow, so only rows of this table may reach the view.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New SSTIDBERRowView(Me, CType(innerRow, SSTIDBERTable.SSTIDBERRow))
		End Function
		''' <summary>
		''' Reports the same type that NewRow creates, so anything that inspects RowType matches the
		''' objects the view actually produces.
		''' </summary>
		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(SSTIDBERRowView)
			End Get
		End Property

		''' <summary>
		''' Stores the data behind the view. It is declared as a sub-table, and it can be built
		''' either on its own or under a parent VGAR table.
		''' </summary>
		Public Class SSTIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			' public data members 
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' REFPKEY is a plain string column. Nothing in this class sets it automatically,
			''' unlike PKEY.
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' IDX is the only non-string column, and it defaults to 0 instead of Nothing.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly IDColumn As ModelColumn(Of String)
			Public ReadOnly IDFICColumn As ModelColumn(Of String)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly IDDBColumn As ModelColumn(Of String)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

			' Public Methods 
			Protected Sub New()
				' Used by Clone. It builds the same columns without a parent table.
				MyBase.New("SSTIDBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				' PKEY is the only column flagged as a primary key. InitRow fills it for every row
				' that NewRow creates.
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				IDColumn = New ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				' AddColumns must run after every column field above is assigned, or Nothing would
				' be added to Columns. InitClass comes after it, so it sees the full column set.
				Me.AddColumns()

				Me.InitClass()
			End Sub

			Public Sub New(ByVal parentTable As VGARView.VGARTable)
				' The column setup below duplicates the parameterless constructor. Any column
				' added or renamed must be changed in both constructors, in AddColumns and in the
				' row properties.
				MyBase.New("SSTIDBER", parentTable)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				IDColumn = New ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns()

				Me.InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' InitClone receives a fresh table from the parameterless constructor. The clone
				' is therefore built without the parentTable argument that the other constructor
				' passes to the base.
				Return MyBase.InitClone(New SSTIDBERTable())
			End Function

			''' <summary>
			''' Fixes the order of the table's Columns collection: key, REFPKEY, IDX, then the ID
			''' group and the VALUE group.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.IDColumn)
				Me.Columns.Add(Me.IDFICColumn)
				Me.Columns.Add(Me.IDQMODEColumn)
				Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
				Me.Columns.Add(Me.IDDBColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub

			''' <summary>
			''' Picks the view constructor from the parent row's runtime type. With no parent row it
			''' returns a root view over this table. For example, a VGARView.VGARTable.VGARRow
			''' parent reaches the third branch and yields a child view under that row. Any other
			''' row type falls through to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then Return New SSTIDBERView(Me)
				If TypeOf parentRow Is VGARView.VGARRowView Then
					Return New SSTIDBERView(CType(parentRow, VGARView.VGARRowView), parentRelation)
				ElseIf TypeOf parentRow Is VGARView.VGARTable.VGARRow Then
					Return New SSTIDBERView(CType(parentRow, VGARView.VGARTable.VGARRow), parentRelation)
				ElseIf TypeOf parentRow Is SSTIDBERRowView Then
					Return New SSTIDBERView(CType(parentRow, SSTIDBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is SSTIDBERTable.SSTIDBERRow Then
					Return New SSTIDBERView(CType(parentRow, SSTIDBERTable.SSTIDBERRow), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Writes the row's RowIdentifier into the primary key column, so each row from
				' NewRow starts with a key without the caller setting PKEY. The row is returned so
				' the call can be chained.
				result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' Every new row passes through InitRow before it is returned, which gives it its
				' key.
				Return Me.InitRow(New SSTIDBERRow(Me))
			End Function


			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(SSTIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					' Marks this table as a sub-table kind for code that branches on
					' PatConstants.enumTableKind.
					Return PatConstants.enumTableKind.subTable
				End Get
			End Property

			''' <summary>
			''' Provides a typed property for each table column. Every accessor casts the row's
			''' container to SSTIDBERTable, so the row must belong to one. Otherwise the cast throws
			''' on first access.
			''' </summary>
			Public Class SSTIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As SSTIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						' The value is read through the base Get, keyed by the container's column
						' object, not by a column name string.
						Return Me.Get(Of String)(CType(Me._container, SSTIDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(Me._container, SSTIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(CType(Me._container, SSTIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(Me._container, SSTIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						' IDX is typed as Integer here, matching the column's type and its default
						' of 0.
						Return Me.Get(Of Integer)(CType(Me._container, SSTIDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(Of Integer)(CType(Me._container, SSTIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property ID As String
					Get
						' ID and the properties after it follow the same pattern: the container's
						' typed column field is handed to Get or Set.
						Return Me.Get(Of String)(CType(Me._container, SSTIDBERTable).IDColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(Me._container, SSTIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property IDFIC As String
					Get
						Return Me.Get(Of String)(CType(Me._container, SSTIDBERTable).IDFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(Me._container, SSTIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE As String
					Get
						Return Me.Get(Of String)(CType(Me._container, SSTIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(Me._container, SSTIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(CType(Me._container, SSTIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(Me._container, SSTIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property IDDB As String
					Get
						Return Me.Get(Of String)(CType(Me._container, SSTIDBERTable).IDDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(Me._container, SSTIDBERTable).IDDBColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						' VALUE holds the plain field of the second group. Its view counterpart is
						' SSTIDBER_VALUE.
						Return Me.Get(Of String)(CType(Me._container, SSTIDBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(Me._container, SSTIDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(CType(Me._container, SSTIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(Me._container, SSTIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(CType(Me._container, SSTIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(Me._container, SSTIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(CType(Me._container, SSTIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(Of String)(CType(Me._container, SSTIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(CType(Me._container, SSTIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						' Writes through the table column, so a view over this row sees the new
						' value through SSTIDBER_VALUEDBColumn.
						Me.Set(Of String)(CType(Me._container, SSTIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

		Partial Public Class SSTIDBERRowView
			Inherits ModelRowView

			' Public Properties 
			<System.ComponentModel.DisplayName("ID")>
			Public Property SSTIDBER_ID As String
				Get
					' Reads go through the view's column, not the table's directly. The cast
					' requires the row view's container to be an SSTIDBERView whose CreateColumns
					' has run.
					Return Me.Get(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_IDColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_IDColumn, Value)
				End Set
			End Property
			''' <summary>
			''' The DisplayName attributes supply the caption that component-model consumers, such
			''' as data binding, show for each property. Most captions drop the "SSTIDBER_" prefix.
			''' </summary>
			<System.ComponentModel.DisplayName("IDFIC")>
			Public Property SSTIDBER_IDFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_IDFICColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_IDFICColumn, Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("IDQMODE")>
			Public Property SSTIDBER_IDQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_IDQMODEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_IDQMODEColumn, Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
			Public Property SSTIDBER_IDINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_IDINFOCONDPARAMColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_IDINFOCONDPARAMColumn, Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("IDDB")>
			Public Property SSTIDBER_IDDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_IDDBColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_IDDBColumn, Value)
				End Set
			End Property
			''' <summary>
			''' This property is captioned "SSTIDBER_DESC" rather than "VALUE". The caption differs
			''' from both the property name and the column name.
			''' </summary>
			<System.ComponentModel.DisplayName("SSTIDBER_DESC")>
			Public Property SSTIDBER_VALUE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_VALUEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_VALUEColumn, Value)
				End Set
			End Property
			''' <summary>
			''' Like the rest of the VALUE group, this delegates to the view column that
			''' CreateColumns bound to the table's VALUEFIC column.
			''' </summary>
			<System.ComponentModel.DisplayName("VALUEFIC")>
			Public Property SSTIDBER_VALUEFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_VALUEFICColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_VALUEFICColumn, Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VALUEQMODE")>
			Public Property SSTIDBER_VALUEQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_VALUEQMODEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_VALUEQMODEColumn, Value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
			Public Property SSTIDBER_VALUEINFOCONDPARAM As String
				Get
					' Setting this value writes through the view column into the table column
					' VALUEINFOCONDPARAM, so the SSTIDBERRow property of the same name returns it.
					Return Me.Get(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_VALUEINFOCONDPARAMColumn, Value)
				End Set
			End Property
			''' <summary>
			''' This property is captioned "SSTIDBER", the table's name, instead of "VALUEDB".
			''' </summary>
			<System.ComponentModel.DisplayName("SSTIDBER")>
			Public Property SSTIDBER_VALUEDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_VALUEDBColumn)
				End Get
				Set(ByVal Value As String)
					' This is the last of the ten delegating properties. Each one has a view
					' column and a table column of the same suffix, and all three must stay in
					' step when the schema changes.
					Me.Set(Of String)(CType(Me._container, SSTIDBERView).SSTIDBER_VALUEDBColumn, Value)
				End Set
			End Property

		End Class

	End Class

End Namespace
