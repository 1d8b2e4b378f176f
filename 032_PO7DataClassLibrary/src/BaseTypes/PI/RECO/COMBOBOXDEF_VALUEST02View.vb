' Presents rows of a child table, each holding a Farbe string and an Eintrag string, as a view
' that hangs below a COMBOBOXDEF parent row. The nested table declares both typed columns plus
' hidden key, parent-key and index columns, and sets each new row's primary key from its row
' identifier. The view's CreateColumns wraps each table column in a view column with a prefixed
' name, and the row view reads and writes values through those wrappers. The table's CreateView
' chooses the view constructor from the runtime type of the parent row.
Imports System.ComponentModel

Namespace BaseTypes.PI.RECO

#Region "ModelView COMBOBOXDEF_VALUEST02View"

	Public Class COMBOBOXDEF_VALUEST02View
		Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"

		''' <summary>
		''' Builds a view straight over the table with no parent row; CreateView takes this path
		''' when the parent row is Nothing.
		''' </summary>
		Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
		End Sub

		''' <summary>
		''' Every constructor passes the same name, "COMBOBOXDEF_COMBOBOXDEF_VALUEST02", so a view
		''' has the same name whether or not it has a parent.
		''' </summary>
		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
		End Sub

		''' <summary>
		''' Accepts a parent row of this view's own type, which CreateView routes here alongside
		''' COMBOBOXDEF parents.
		''' </summary>
		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
		End Sub

#End Region

		Protected Overrides Sub CreateColumns()
			' The lookup key matches the name the table passes to MyBase.New, and the DirectCast
			' throws if the entry has another type.
			Dim tt = DirectCast(_tables("COMBOBOXDEF_VALUEST02"), COMBOBOXDEF_VALUEST02Table)
			' The view column name prefixes the table name to the table column name, so "Farbe"
			' becomes "COMBOBOXDEF_VALUEST02_Farbe".
			_COMBOBOXDEF_VALUEST02_FarbeColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Farbe",
						CType(tt.FarbeColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
			Columns.Add(_COMBOBOXDEF_VALUEST02_FarbeColumn)
			_COMBOBOXDEF_VALUEST02_EintragColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Eintrag",
						CType(tt.EintragColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
			Columns.Add(_COMBOBOXDEF_VALUEST02_EintragColumn)
		End Sub

		''' <summary>
		''' Stays Nothing until CreateColumns runs, and the row view properties read it through the
		''' public property.
		''' </summary>
		Protected _COMBOBOXDEF_VALUEST02_FarbeColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property COMBOBOXDEF_VALUEST02_FarbeColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _COMBOBOXDEF_VALUEST02_FarbeColumn
			End Get
		End Property
		Protected _COMBOBOXDEF_VALUEST02_EintragColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property COMBOBOXDEF_VALUEST02_EintragColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _COMBOBOXDEF_VALUEST02_EintragColumn
			End Get
		End Property

		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			' The CType throws InvalidCastException if the inner row is not a
			' COMBOBOXDEF_VALUEST02Row.
			Return New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST02RowView)
			End Get
		End Property

		Public Class COMBOBOXDEF_VALUEST02Table
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly FarbeColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("Farbe")
			Public ReadOnly EintragColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("Eintrag")

			''' <summary>
			''' Clone uses this parameterless constructor to make the empty table that InitClone
			''' then fills.
			''' </summary>
			Protected Sub New()
				MyBase.New("COMBOBOXDEF_VALUEST02")
				AddColumns()
				InitClass()
			End Sub
			Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
				MyBase.New("COMBOBOXDEF_VALUEST02", parentTable)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New COMBOBOXDEF_VALUEST02Table())
			End Function

			Protected Sub AddColumns()
				Me.Columns.Add(FarbeColumn)
				' Tags the column through ExtendedProperties as COMBOBOXITEMCOLOR, and the Eintrag
				' column below as COMBOBOXITEM.
				FarbeColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEMCOLOR"

				Me.Columns.Add(EintragColumn)
				EintragColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEM"

				' The "¤" columns hold the row's own Guid as primary key, its parent's Guid and an
				' integer index created with 0 as its second argument.
				Me.Columns.Add(New ObroFen.Data.GuidColumn("¤RowIdentifier") With {.IsPKey = True})
				Me.Column("COMBOBOXDEF_VALUEST02", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Me.Columns.Add(New ObroFen.Data.GuidColumn("¤ParentRowIdentifier"))
				Me.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Me.Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of Integer)("¤RowIndex", 0))
			End Sub

			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				' Checks run in order and the first matching type wins; any other parent type
				' falls through to the base implementation.
				If (parentRow Is Nothing) Then
					Return New COMBOBOXDEF_VALUEST02View(Me)
				ElseIf (TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView) Then
					Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
				ElseIf (TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow) Then
					Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
				ElseIf (TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView) Then
					Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
				ElseIf (TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row) Then
					Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Copies the row's RowIdentifier into the primary key column, so a freshly created
				' row's key equals its identifier.
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return Me.InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(COMBOBOXDEF_VALUEST02Row)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					' Reports this table as a single model table of a parent row.
					Return PatConstants.enumTableKind.SingleModelTableOfParentRow
				End Get
			End Property

			Public Class COMBOBOXDEF_VALUEST02Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02Table)
					MyBase.New(table)
				End Sub

				Public Property Farbe() As String
					Get
						' Casts _container to the table type to reach the typed column; this
						' throws if the row belongs to another kind of table.
						Return Me.Get(CType(_container, COMBOBOXDEF_VALUEST02Table).FarbeColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, COMBOBOXDEF_VALUEST02Table).FarbeColumn, value)
					End Set
				End Property

				Public Property Eintrag() As String
					Get
						Return Me.Get(CType(_container, COMBOBOXDEF_VALUEST02Table).EintragColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, COMBOBOXDEF_VALUEST02Table).EintragColumn, value)
					End Set
				End Property

			End Class
		End Class

		Partial Public Class COMBOBOXDEF_VALUEST02RowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' The DisplayName attribute from System.ComponentModel shows "Farbe" instead of the
			''' prefixed property name wherever the descriptor is used, such as in binding or
			''' property grids.
			''' </summary>
			<DisplayName("Farbe")>
			Public Property COMBOBOXDEF_VALUEST02_Farbe() As String
				Get
					' The view column is cast to ModelColumn(Of String) so that the typed Get
					' overload returns a String.
					Return Me.Get(CType(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shows "Eintrag" as the property's display name.
			''' </summary>
			<DisplayName("Eintrag")>
			Public Property COMBOBOXDEF_VALUEST02_Eintrag() As String
				Get
					Return Me.Get(CType(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					' Writes go through the view column, not straight to the table column as
					' COMBOBOXDEF_VALUEST02Row.Eintrag does.
					Me.Set(CType(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

		End Class

	End Class

#End Region

End Namespace
