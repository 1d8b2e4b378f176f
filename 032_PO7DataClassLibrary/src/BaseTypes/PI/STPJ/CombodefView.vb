' Defines two parallel sets of model classes for value lists that hang under a parent COMBOBOXDEF
' table: one set holds a description and a key string, the other a color and an ID string. Each
' set has a table that registers its data columns plus GUID row and parent-row identifiers and a
' row index, and creates rows whose primary key is set to their row identifier. The table's
' CreateView picks a view constructor by the runtime type of the parent row. The view then builds
' its own prefixed columns from the table it finds in _tables and wraps each inner row in a typed
' row view. Row and row-view properties read and write through their container's column objects,
' so each row must sit in a container of the matching table or view type.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.Collections.Generic
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.PI.STPJ
	''' <summary>
	''' View over COMBOBOXDEF_VALUEST00Table that republishes the table's two string columns under
	''' names prefixed with the table name, so they stay distinct when views are combined.
	''' </summary>
	Public Class COMBOBOXDEF_VALUEST00View
		Inherits ObroFen.Data.Specialized.ModelView
		''' <summary>
		''' Assigned only in CreateColumns, so it and its public property are Nothing before the
		''' base class calls that override.
		''' </summary>
		Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Protected _COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Parentless view, which CreateView builds when no parent row is given.
		''' </summary>
		Public Sub New(mt As COMBOBOXDEF_VALUEST00Table)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", mt)
		End Sub
		''' <summary>
		''' The four parent-row constructors differ only in the parameter's static type: a
		''' COMBOBOXDEF row or row view, or a row or row view of this same type. All four pass the
		''' same view name, which lets CreateView hand over the parent without an extra cast.
		''' </summary>
		Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
		End Sub
		Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
		End Sub
		Public Sub New(parentRow As COMBOBOXDEF_VALUEST00RowView, relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
		End Sub
		Public Sub New(parentRow As COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
		End Sub
		Protected Overrides Sub CreateColumns()
			' CType needs the entry stored under "COMBOBOXDEF_VALUEST00" to be this table type, or
			' it throws InvalidCastException; a missing Nothing entry fails on the next line
			' instead.
			Dim columnTable As COMBOBOXDEF_VALUEST00Table = CType(_tables.Value("COMBOBOXDEF_VALUEST00"), COMBOBOXDEF_VALUEST00Table)
			' Each view column wraps the matching table column, so values read through the view
			' come from the table's storage; the add order sets the view's column order.
			_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_BEZEICHNUNG", columnTable.BEZEICHNUNGColumn, Nothing, Nothing)
			Columns.Add(_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
			_COMBOBOXDEF_VALUEST00_PKEYColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_PKEY", columnTable.PKEYColumn, Nothing, Nothing)
			Columns.Add(_COMBOBOXDEF_VALUEST00_PKEYColumn)
		End Sub
		Public ReadOnly Property COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
			Get
				Return _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
			End Get
		End Property
		Public ReadOnly Property COMBOBOXDEF_VALUEST00_PKEYColumn() As ModelColumn(Of String, String)
			Get
				Return _COMBOBOXDEF_VALUEST00_PKEYColumn
			End Get
		End Property
		''' <summary>
		''' The cast requires innerRow to be a COMBOBOXDEF_VALUEST00Row; a row from any other table
		''' throws here.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New COMBOBOXDEF_VALUEST00RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
		End Function
		''' <summary>
		''' Reports the row-view type that NewRow produces, so it must change together with NewRow.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST00RowView)
			End Get
		End Property

		''' <summary>
		''' Typed table with a fixed column set; it creates its own rows and, through CreateView,
		''' its views.
		''' </summary>
		Public Class COMBOBOXDEF_VALUEST00Table
			Inherits ObroFen.Data.Specialized.ModelTable
			''' <summary>
			''' VB runs these initializers after MyBase.New and before the rest of the constructor
			''' body, so the columns already exist when AddColumns adds them.
			''' </summary>
			Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing)
			''' <summary>
			''' Parameterless constructor without a parent table, used by Clone.
			''' </summary>
			Protected Sub New()
				MyBase.New("COMBOBOXDEF_VALUEST00")
				' Columns are registered before InitClass runs, so any setup there already sees
				' the full column set.
				AddColumns()
				InitClass()
			End Sub
			Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
				MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' The fresh instance has no parent table; InitClone receives it and returns the copy.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New COMBOBOXDEF_VALUEST00Table())
			End Function
			Protected Sub AddColumns()
				Columns.Add(BEZEICHNUNGColumn)
				' Tags the column's role with an extended property, DESC for the description and
				' KEY for the key, for code that reads "ColFunction".
				BEZEICHNUNGColumn.ExtendedProperties("ColFunction") = "DESC"
				Columns.Add(PKEYColumn)
				PKEYColumn.ExtendedProperties("ColFunction") = "KEY"
				' The GUID column flagged as primary key; InitRow fills the primary key column
				' from the row's RowIdentifier.
				Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
				' The lookup goes by table and column name, so both strings must match the ones
				' used in MyBase.New and in the GuidColumn constructor.
				MyBase.Column("COMBOBOXDEF_VALUEST00", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
				MyBase.Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
			End Sub
			''' <summary>
			''' The checks run in order and the first type that matches wins. A parent of any type
			''' not listed falls through to the base implementation, and a missing parent gives an
			''' unparented view.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New COMBOBOXDEF_VALUEST00View(Me)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
					Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
					Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00RowView Then
					Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00RowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
					Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function
			''' <summary>
			''' Copies the row's RowIdentifier into the primary key column, so a new row's key
			''' equals its identifier from the moment it is created.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			''' <summary>
			''' Every row created here passes through InitRow, so its key is set before the caller
			''' sees it.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
			End Function
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(COMBOBOXDEF_VALUEST00Row)
				End Get
			End Property

			''' <summary>
			''' Reports the table as FixedType to code that branches on enumTableKind.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.FixedType
				End Get
			End Property

			''' <summary>
			''' Typed row whose properties cast _container to this table type, so it only works
			''' while it belongs to a COMBOBOXDEF_VALUEST00Table.
			''' </summary>
			Public Class COMBOBOXDEF_VALUEST00Row
				Inherits ObroFen.Data.ModelRow
				Public Sub New(table As COMBOBOXDEF_VALUEST00Table)
					MyBase.New(table)
				End Sub
				Public Property BEZEICHNUNG() As String
					Get
						' Reads through the table's column object rather than by name, so a
						' renamed column needs changes only in the table fields.
						Return Me.Get(CType(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
					End Get
					Set(value As String)
						Me.Set(CType(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, value)
					End Set
				End Property
				Public Property PKEY() As String
					Get
						Return Me.Get(CType(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(CType(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn, value)
					End Set
				End Property
			End Class
		End Class

		Partial Public Class COMBOBOXDEF_VALUEST00RowView
			Inherits ModelRowView
			''' <summary>
			''' Row-view properties go through the view's prefixed columns. DisplayName shows the
			''' short column name wherever System.ComponentModel metadata drives captions, such as
			''' grids and property editors.
			''' </summary>
			<System.ComponentModel.DisplayName("BEZEICHNUNG")>
			Public Property COMBOBOXDEF_VALUEST00_BEZEICHNUNG() As String
				Get
					Return Me.Get(CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("PKEY")>
			Public Property COMBOBOXDEF_VALUEST00_PKEY() As String
				Get
					Return Me.Get(CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, value)
				End Set
			End Property
		End Class
	End Class

	''' <summary>
	''' Same structure as COMBOBOXDEF_VALUEST00View, over the Farbe and ID columns, with COLOR in
	''' place of DESC as the first column's role tag.
	''' </summary>
	Public Class COMBOBOXDEF_VALUEST01View
		Inherits ObroFen.Data.Specialized.ModelView
		''' <summary>
		''' Set only by CreateColumns; Nothing before that.
		''' </summary>
		Protected _COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)
		Protected _COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Parentless view, which CreateView builds when no parent row is given.
		''' </summary>
		Public Sub New(mt As COMBOBOXDEF_VALUEST01Table)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", mt)
		End Sub
		''' <summary>
		''' As in the first view, the parent may be a COMBOBOXDEF row or row view, or a row or row
		''' view of this type, and all four constructors share one view name.
		''' </summary>
		Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub
		Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub
		Public Sub New(parentRow As COMBOBOXDEF_VALUEST01RowView, relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub
		Public Sub New(parentRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub
		Protected Overrides Sub CreateColumns()
			' Needs _tables to hold a COMBOBOXDEF_VALUEST01Table under "COMBOBOXDEF_VALUEST01", or
			' the cast throws.
			Dim columnTable As COMBOBOXDEF_VALUEST01Table = CType(_tables.Value("COMBOBOXDEF_VALUEST01"), COMBOBOXDEF_VALUEST01Table)
			_COMBOBOXDEF_VALUEST01_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_Farbe", columnTable.FarbeColumn, Nothing, Nothing)
			Columns.Add(_COMBOBOXDEF_VALUEST01_FarbeColumn)
			_COMBOBOXDEF_VALUEST01_IDColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_ID", columnTable.IDColumn, Nothing, Nothing)
			Columns.Add(_COMBOBOXDEF_VALUEST01_IDColumn)
		End Sub
		Public ReadOnly Property COMBOBOXDEF_VALUEST01_FarbeColumn() As ModelColumn(Of String, String)
			Get
				Return _COMBOBOXDEF_VALUEST01_FarbeColumn
			End Get
		End Property
		Public ReadOnly Property COMBOBOXDEF_VALUEST01_IDColumn() As ModelColumn(Of String, String)
			Get
				Return _COMBOBOXDEF_VALUEST01_IDColumn
			End Get
		End Property
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			' innerRow must be a COMBOBOXDEF_VALUEST01Row, or the cast throws.
			Return New COMBOBOXDEF_VALUEST01RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
		End Function
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST01RowView)
			End Get
		End Property

		''' <summary>
		''' Typed table that mirrors COMBOBOXDEF_VALUEST00Table with Farbe and ID as its data
		''' columns.
		''' </summary>
		Public Class COMBOBOXDEF_VALUEST01Table
			Inherits ObroFen.Data.Specialized.ModelTable
			Public ReadOnly FarbeColumn As New ModelColumn(Of String)("Farbe", Nothing)
			Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
			''' <summary>
			''' Parameterless constructor used by Clone; it has no parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("COMBOBOXDEF_VALUEST01")
				AddColumns()
				InitClass()
			End Sub
			Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
				MyBase.New("COMBOBOXDEF_VALUEST01", parentTable)
				AddColumns()
				InitClass()
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New COMBOBOXDEF_VALUEST01Table())
			End Function
			Protected Sub AddColumns()
				Columns.Add(FarbeColumn)
				' COLOR marks Farbe as the color column for code that reads "ColFunction"; ID gets
				' KEY.
				FarbeColumn.ExtendedProperties("ColFunction") = "COLOR"
				Columns.Add(IDColumn)
				IDColumn.ExtendedProperties("ColFunction") = "KEY"
				Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
				' This name lookup must match the table name given to MyBase.New.
				MyBase.Column("COMBOBOXDEF_VALUEST01", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
				MyBase.Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
			End Sub
			''' <summary>
			''' Same dispatch order as the first table. The first matching type wins, and unlisted
			''' parent types fall back to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New COMBOBOXDEF_VALUEST01View(Me)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
					Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
					Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01RowView Then
					Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01RowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
					Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' The primary key takes the row identifier, so every row from NewRow has a key.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
			End Function
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(COMBOBOXDEF_VALUEST01Row)
				End Get
			End Property

			''' <summary>
			''' FixedType, as for the first table.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.FixedType
				End Get
			End Property

			''' <summary>
			''' Its properties cast _container to COMBOBOXDEF_VALUEST01Table, so the row must stay
			''' in that table type.
			''' </summary>
			Public Class COMBOBOXDEF_VALUEST01Row
				Inherits ObroFen.Data.ModelRow
				Public Sub New(table As COMBOBOXDEF_VALUEST01Table)
					MyBase.New(table)
				End Sub
				Public Property Farbe() As String
					Get
						Return Me.Get(CType(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn)
					End Get
					Set(value As String)
						Me.Set(CType(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn, value)
					End Set
				End Property
				Public Property ID() As String
					Get
						Return Me.Get(CType(_container, COMBOBOXDEF_VALUEST01Table).IDColumn)
					End Get
					Set(value As String)
						Me.Set(CType(_container, COMBOBOXDEF_VALUEST01Table).IDColumn, value)
					End Set
				End Property
			End Class
		End Class

		Partial Public Class COMBOBOXDEF_VALUEST01RowView
			Inherits ModelRowView
			''' <summary>
			''' Access goes through the view's prefixed Farbe column, while DisplayName keeps the
			''' short caption.
			''' </summary>
			<System.ComponentModel.DisplayName("Farbe")>
			Public Property COMBOBOXDEF_VALUEST01_Farbe() As String
				Get
					Return Me.Get(CType(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn, value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ID")>
			Public Property COMBOBOXDEF_VALUEST01_ID() As String
				Get
					Return Me.Get(CType(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn, value)
				End Set
			End Property
		End Class
	End Class

End Namespace
