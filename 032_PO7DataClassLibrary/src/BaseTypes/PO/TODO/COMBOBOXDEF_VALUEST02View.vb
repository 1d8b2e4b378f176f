' A typed view over a table of combo box item entries, each with an item text and an item colour
' string, that can be shown alone or scoped under a parent row. COMBOBOXDEF_VALUEST02Table defines
' the stored columns and builds rows. CreateView picks the matching view constructor from the kind
' of parent row it is given. The view then wraps each table column in its own prefixed column in
' CreateColumns. Row views read and write values through those wrapped columns.
Option Explicit On
Option Strict On


Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic

Namespace BaseTypes.PO.TODO
	Partial Public Class COMBOBOXDEF_VALUEST02View
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Only CreateColumns assigns these, so the row view properties that read them directly see
		''' Nothing until it has run.
		''' </summary>
		Protected _COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn As ModelColumn(Of String, String)
		Protected _COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn As ModelColumn(Of String, String)


		''' <summary>
		''' Every constructor passes the same view name, joining the parent table name with this
		''' table's name. This overload shows the whole table with no parent filter.
		''' </summary>
		Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
		End Sub

		''' <summary>
		''' The four parent-row overloads accept either a row view or a raw row. The parent may be a
		''' COMBOBOXDEF row or a row of this same table, always paired with the relation that links
		''' them.
		''' </summary>
		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
		End Sub

		Protected Overrides Sub CreateColumns()
			' The key matches the name the table passes to its base constructor. DirectCast throws
			' if the stored table is of another type.
			Dim tbl As COMBOBOXDEF_VALUEST02Table = DirectCast(_tables.Value("COMBOBOXDEF_VALUEST02"), COMBOBOXDEF_VALUEST02Table)

			' Each view column is named with a "COMBOBOXDEF_VALUEST02_" prefix and wraps the table
			' column of the same field, so the table owns the values.
			Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR", tbl.COMBOBOXITEMCOLORColumn)
			Me.Columns.Add(Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn)
			Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_COMBOBOXITEM", tbl.COMBOBOXITEMColumn)
			Me.Columns.Add(Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn)
		End Sub

		Public ReadOnly Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn As ModelColumn(Of String, String)
			Get
				Return (Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn)
			End Get
		End Property

		Public ReadOnly Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn As ModelColumn(Of String, String)
			Get
				Return (Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn)
			End Get
		End Property


		''' <summary>
		''' The incoming row must be this table's row type, or DirectCast throws.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New COMBOBOXDEF_VALUEST02RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return (GetType(COMBOBOXDEF_VALUEST02RowView))
			End Get
		End Property


		Public Class COMBOBOXDEF_VALUEST02Table
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly COMBOBOXITEMCOLORColumn As ModelColumn(Of String)
			Public ReadOnly COMBOBOXITEMColumn As ModelColumn(Of String)

			''' <summary>
			''' Used only by Clone. It gives no parent table, unlike the public overload, but builds
			''' the same columns in the same order.
			''' </summary>
			Protected Sub New()
				MyBase.New("COMBOBOXDEF_VALUEST02")

				Me.COMBOBOXITEMCOLORColumn = New ModelColumn(Of String)("COMBOBOXITEMCOLOR", Nothing)
				Me.COMBOBOXITEMColumn = New ModelColumn(Of String)("COMBOBOXITEM", Nothing)

				Me.AddColumns()
				Me.InitClass()
			End Sub

			Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
				MyBase.New("COMBOBOXDEF_VALUEST02", CType(parentTable, ObroFen.Data.Specialized.ModelTable))

				Me.COMBOBOXITEMCOLORColumn = New ModelColumn(Of String)("COMBOBOXITEMCOLOR", Nothing)
				Me.COMBOBOXITEMColumn = New ModelColumn(Of String)("COMBOBOXITEM", Nothing)

				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' A fresh parentless table is handed to InitClone, which is what the clone is built
			''' on.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return (MyBase.InitClone(New COMBOBOXDEF_VALUEST02Table()))
			End Function

			''' <summary>
			''' The two data columns come first, each tagged with a ColFunction equal to its own
			''' name. Three bookkeeping columns follow.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(COMBOBOXITEMCOLORColumn) : COMBOBOXITEMCOLORColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEMCOLOR"
				Me.Columns.Add(COMBOBOXITEMColumn) : COMBOBOXITEMColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEM"
				' The row identifier is the only column flagged IsPKey. It is looked up again by
				' table and column name so it can be marked as a Guid column.
				Me.Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True}) : MyBase.Column("COMBOBOXDEF_VALUEST02", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Me.Columns.Add(New GuidColumn("¤ParentRowIdentifier")) : MyBase.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
				' Passes 0 where the string columns pass Nothing.
				Me.Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
			End Sub

			''' <summary>
			''' The checks go from the parent table's row forms to this table's own row forms. For
			''' example, a COMBOBOXDEFRowView parent reaches the second branch and yields a view
			''' scoped by parentRelation. A parent of any other type falls through to the base
			''' implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return (New COMBOBOXDEF_VALUEST02View(Me))
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
					Return (New COMBOBOXDEF_VALUEST02View(CType(DirectCast(parentRow, ModelRowView), COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation))
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
					Return (New COMBOBOXDEF_VALUEST02View(CType(DirectCast(parentRow, ObroFen.Data.ModelRow), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation))
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
					Return (New COMBOBOXDEF_VALUEST02View(CType(DirectCast(parentRow, ModelRowView), COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation))
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
					Return (New COMBOBOXDEF_VALUEST02View(CType(DirectCast(parentRow, ObroFen.Data.ModelRow), COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation))
				End If
				Return (MyBase.CreateView(parentRelation, parentRow))
			End Function

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' The value of the column flagged IsPKey is copied from the row's own
				' RowIdentifier, so each new row's key equals its identifier.
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return (result)
			End Function

			''' <summary>
			''' Every row made here goes through InitRow before it is returned.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return (Me.InitRow(New COMBOBOXDEF_VALUEST02Row(Me)))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return (GetType(COMBOBOXDEF_VALUEST02Row))
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					' Always reports Static, whatever the table holds.
					Return (PatConstants.enumTableKind.Static)
				End Get
			End Property


			Public Class COMBOBOXDEF_VALUEST02Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02Table)
					MyBase.New(table)
				End Sub

				Public Property COMBOBOXITEMCOLOR As String
					Get
						' _container must be this table type, or DirectCast throws. The value is
						' stored in the table's COMBOBOXITEMCOLOR column.
						Return (MyBase.Get(Of String)(DirectCast(Me._container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMCOLORColumn))
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(DirectCast(Me._container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMCOLORColumn, value)
					End Set
				End Property

				Public Property COMBOBOXITEM As String
					Get
						' Same pattern as COMBOBOXITEMCOLOR, but through COMBOBOXITEMColumn.
						Return (MyBase.Get(Of String)(DirectCast(Me._container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMColumn))
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(DirectCast(Me._container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMColumn, value)
					End Set
				End Property

			End Class  'COMBOBOXDEF_VALUEST02Row


		End Class  'COMBOBOXDEF_VALUEST02Table


		Partial Public Class COMBOBOXDEF_VALUEST02RowView
			Inherits ModelRowView

			<DisplayName("COMBOBOXITEMCOLOR")> _
			Public Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR As String
				Get
					' Goes through the containing view's wrapped column rather than the table
					' column. The container must be a COMBOBOXDEF_VALUEST02View.
					Return (MyBase.Get(Of String)(DirectCast(Me._container, COMBOBOXDEF_VALUEST02View)._COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(DirectCast(Me._container, COMBOBOXDEF_VALUEST02View)._COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn, value)
				End Set
			End Property

			<DisplayName("COMBOBOXITEM")> _
			Public Property COMBOBOXDEF_VALUEST02_COMBOBOXITEM As String
				Get
					' Same pattern for the item text, through the view's COMBOBOXITEM column.
					Return (MyBase.Get(Of String)(DirectCast(Me._container, COMBOBOXDEF_VALUEST02View)._COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(DirectCast(Me._container, COMBOBOXDEF_VALUEST02View)._COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn, value)
				End Set
			End Property

		End Class  'COMBOBOXDEF_VALUEST02RowView


	End Class  'COMBOBOXDEF_VALUEST02View


End Namespace
