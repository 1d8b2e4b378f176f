' Gives COMBOBOXDEF_VALUEST02 the same set of derived view, table, row and row-view types, so the
' model framework works with these types instead of the generated base ones. A view either shows
' the whole table or the rows under one parent row through a relation, and the parent may be a
' COMBOBOXDEF row or a COMBOBOXDEF_VALUEST02 row, in either its raw or row-view form. The table's
' CreateView maps a parent's runtime type to the matching constructor, and the view's NewRow wraps
' each table row in a COMBOBOXDEF_VALUEST02RowView.
Option Strict Off

Imports dm = ObroFen.Data
Imports VB_PI_IPFD = PO7DataClassLibrary.BaseTypes.PI.IPFD

Namespace PI.IPFD

	''' <summary>
	''' Datasource object to be used for database access
	''' </summary>
	Public Class COMBOBOXDEF_VALUEST02View
		Inherits VB_PI_IPFD.COMBOBOXDEF_VALUEST02View

		''' <summary>
		''' Used for a view with no parent row, as when CreateView receives Nothing.
		''' </summary>
		Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
			MyBase.New(mt)
		End Sub
		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		''' <summary>
		''' Lets one COMBOBOXDEF_VALUEST02 row act as the parent of another through the given
		''' relation.
		''' </summary>
		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02RowView, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property


		''' <summary>
		''' Casts the inner row to COMBOBOXDEF_VALUEST02Row, which fails for any row not made by
		''' this table's NewRow override.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As dm.ModelRowBase) As dm.ModelRowBase
			Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
		End Function

		''' <summary>
		''' Matches the type NewRow returns, so code that reads RowType sees the real row-view
		''' class.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST02RowView)
			End Get
		End Property


		Public Class COMBOBOXDEF_VALUEST02Table
			Inherits VB_PI_IPFD.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table

			''' <summary>
			''' Exists for Clone, which hands a fresh empty table to InitClone.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
				MyBase.New(parentTable)
			End Sub

			Public Overrides Function Clone() As dm.ModelTable
				Return DirectCast(InitClone(New COMBOBOXDEF_VALUEST02Table()), dm.ModelTable)
			End Function

			''' <summary>
			''' Order matters only when no earlier test matches. Example: a raw COMBOBOXDEFRow
			''' parent skips the row-view test and reaches the second one, giving a view built from
			''' that row and parentRelation. Any unlisted parent type is left to the base method.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As dm.ModelRelation, parentRow As dm.ModelRowBase) As dm.ModelView
				If parentRow Is Nothing Then Return New COMBOBOXDEF_VALUEST02View(Me)
				If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
					Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
				End If
				If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
					Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
				End If
				If TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
					Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
				End If
				If TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
					Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Creates this derived row type, so the view's cast to COMBOBOXDEF_VALUEST02Row
			''' succeeds.
			''' </summary>
			Public Overrides Function NewRow() As dm.ModelRowBase
				Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(COMBOBOXDEF_VALUEST02Row)
				End Get
			End Property


			Public Class COMBOBOXDEF_VALUEST02Row
				Inherits VB_PI_IPFD.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row

				Public Sub New(table As COMBOBOXDEF_VALUEST02Table)
					MyBase.New(table)
				End Sub

			End Class

		End Class


		Public Class COMBOBOXDEF_VALUEST02RowView
			Inherits VB_PI_IPFD.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView

			Public Sub New(container As COMBOBOXDEF_VALUEST02View, innerRow As COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

End Namespace
