' Defines a model table of string pairs, a color value "Farbe" and an entry text "Eintrag", plus a
' view that shows those two columns under prefixed names. The table also adds hidden GUID columns
' for the row and its parent and an integer row index. Its CreateView picks a view constructor
' from the runtime type of the parent row. The view's CreateColumns fetches the table back from
' _tables by name and binds each view column to the matching table column. Row-views read and
' write their values through those view columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.PI.CANA
#Region "COMBOBOXDEF_VALUEST02View"
Public Class COMBOBOXDEF_VALUEST02View
	Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' Both fields are set only in CreateColumns and stay Nothing until it has run.
	''' </summary>
	Protected _COMBOBOXDEF_VALUEST02_FarbeColumn As ModelColumn(Of String, String)
	Protected _COMBOBOXDEF_VALUEST02_EintragColumn As ModelColumn(Of String, String)
	''' <summary>
	''' Root view over the whole table, not scoped to a parent row; every constructor passes the
	''' same view name.
	''' </summary>
	Public Sub New(mt As COMBOBOXDEF_VALUEST02Table)
		MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
	End Sub

	''' <summary>
	''' The four parent-row overloads accept either a row-view or a raw row, from the parent
	''' COMBOBOXDEF type or from this same type, so values can nest under one another.
	''' </summary>
	Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
		MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
	End Sub

	Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
		MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
	End Sub

	Public Sub New(parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, relation As ModelRelation)
		MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
	End Sub

	Public Sub New(parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, relation As ModelRelation)
		MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
	End Sub

	Protected Overrides Sub CreateColumns()
		' CType throws InvalidCastException if the table stored under this key is of another type.
		Dim mtCOMBOBOXDEF_VALUEST02 = CType(_tables.Value("COMBOBOXDEF_VALUEST02"), COMBOBOXDEF_VALUEST02Table)
		' The view column takes a prefixed name, so it stays distinct from the table column
		' "Farbe" that it reads through.
		_COMBOBOXDEF_VALUEST02_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Farbe", mtCOMBOBOXDEF_VALUEST02.FarbeColumn)
		Columns.Add(_COMBOBOXDEF_VALUEST02_FarbeColumn)
		_COMBOBOXDEF_VALUEST02_EintragColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Eintrag", mtCOMBOBOXDEF_VALUEST02.EintragColumn)
		Columns.Add(_COMBOBOXDEF_VALUEST02_EintragColumn)
	End Sub

	Public ReadOnly Property COMBOBOXDEF_VALUEST02_FarbeColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOBOXDEF_VALUEST02_FarbeColumn
		End Get
	End Property

	Public ReadOnly Property COMBOBOXDEF_VALUEST02_EintragColumn As ModelColumn(Of String, String)
		Get
			Return _COMBOBOXDEF_VALUEST02_EintragColumn
		End Get
	End Property

	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		' DirectCast throws if the inner row was not created by COMBOBOXDEF_VALUEST02Table.
		Return New COMBOBOXDEF_VALUEST02RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
	End Function

	Public Overrides ReadOnly Property RowType As System.Type
		Get
			Return GetType(COMBOBOXDEF_VALUEST02RowView)
		End Get
	End Property

	Public Class COMBOBOXDEF_VALUEST02Table
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' These fields are initialized before the constructor body runs, so AddColumns can
		''' register them.
		''' </summary>
		Public ReadOnly FarbeColumn As ModelColumn(Of String) = New ModelColumn(Of String)("Farbe")
		Public ReadOnly EintragColumn As ModelColumn(Of String) = New ModelColumn(Of String)("Eintrag")
		''' <summary>
		''' Parameterless and protected, so Clone can build a table with no parent table.
		''' </summary>
		Protected Sub New()
			MyBase.New("COMBOBOXDEF_VALUEST02")
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
			MyBase.New("COMBOBOXDEF_VALUEST02", parentTable)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New COMBOBOXDEF_VALUEST02Table)
		End Function

		Protected Sub AddColumns()
			Columns.Add(FarbeColumn)
			' The ColFunction tag marks this column as the item color, while the entry column
			' below is tagged as the item text.
			FarbeColumn.ExtendedProperties.Item("ColFunction") = "COMBOBOXITEMCOLOR"
			Columns.Add(EintragColumn)
			EintragColumn.ExtendedProperties.Item("ColFunction") = "COMBOBOXITEM"
			' The row GUID is the primary key; InitRow later fills it from each row's
			' RowIdentifier.
			Dim iDCOMBOBOXDEF_VALUEST02 As GuidColumn = New GuidColumn("¤RowIdentifier")
			iDCOMBOBOXDEF_VALUEST02.IsPKey = True
			Me.Columns.Add(iDCOMBOBOXDEF_VALUEST02)
			' The column is looked up again by table and column name to set the IsGuidColumn flag.
			Me.Column("COMBOBOXDEF_VALUEST02", "¤RowIdentifier").ExtendedProperties.Item("IsGuidColumn") = True
			' The variable is reused for the parent link; this column is not marked as a key.
			iDCOMBOBOXDEF_VALUEST02 = New GuidColumn("¤ParentRowIdentifier")
			Me.Columns.Add(iDCOMBOBOXDEF_VALUEST02)
			Me.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier").ExtendedProperties.Item("IsGuidColumn") = True
			' Integer column with 0 passed as its default value.
			Me.Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
		End Sub

		Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
			' Checks run in order, and any parent type not listed falls back to the base
			' implementation.
			If parentRow Is Nothing Then
				Return New COMBOBOXDEF_VALUEST02View(Me)
			ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
				Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
			ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
				Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
			ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
				Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
			ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
				Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
			Else
				Return MyBase.CreateView(parentRelation, parentRow)
			End If
		End Function

		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Makes the primary key equal to the row identifier, so a new row always carries its
			' own GUID as its key.
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			' Every new row goes through InitRow so its key is set before the caller sees it.
			Return Me.InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				Return enumTableKind.TblDef
			End Get
		End Property

		Public Class COMBOBOXDEF_VALUEST02Row
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02Table)
				MyBase.New(table)
			End Sub

			Public Property Farbe As String
				Get
					' The cast requires that the row's container is this table type; otherwise it
					' throws.
					Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST02Table).FarbeColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, COMBOBOXDEF_VALUEST02Table).FarbeColumn, value)
				End Set
			End Property

			Public Property Eintrag As String
				Get
					Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST02Table).EintragColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, COMBOBOXDEF_VALUEST02Table).EintragColumn, value)
				End Set
			End Property

		End Class

	End Class

	Partial Public Class COMBOBOXDEF_VALUEST02RowView
		Inherits ModelRowView

		''' <summary>
		''' DisplayName shows the plain label "Farbe" instead of the prefixed property name.
		''' </summary>
		<System.ComponentModel.DisplayName("Farbe")>
		Public Property COMBOBOXDEF_VALUEST02_Farbe As String
			Get
				' The getter and setter go through the view's column, which is bound to the
				' table's Farbe column in CreateColumns.
				Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn)
			End Get
			Set(value As String)
				[Set](DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("Eintrag")>
		Public Property COMBOBOXDEF_VALUEST02_Eintrag As String
			Get
				Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn)
			End Get
			Set(value As String)
				[Set](DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn, value)
			End Set
		End Property

	End Class

End Class
#End Region

End Namespace
