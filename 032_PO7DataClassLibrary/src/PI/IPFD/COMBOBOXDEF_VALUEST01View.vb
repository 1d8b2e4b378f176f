' Specializes the generated base view, table, row and row-view types for COMBOBOXDEF_VALUEST01
' data, so the model framework builds these derived types throughout. The table creates its rows
' through NewRow, and the view wraps each inner row in a COMBOBOXDEF_VALUEST01RowView. The table's
' CreateView chooses a view constructor from the runtime type of the parent row. A view covers
' either the whole table or the rows under one parent row joined by a relation, and that parent
' can be a COMBOBOXDEF row or a row of this same type.
Option Strict Off

Imports dm = ObroFen.Data
Imports VB_PI_IPFD = PO7DataClassLibrary.BaseTypes.PI.IPFD

Namespace PI.IPFD

	''' <summary>
	''' Datasource object to be used for database access
	''' </summary>
	Public Class COMBOBOXDEF_VALUEST01View
		Inherits VB_PI_IPFD.COMBOBOXDEF_VALUEST01View

		''' <summary>
		''' Opens a view over the whole table; CreateView uses this constructor when no parent row
		''' is given.
		''' </summary>
		Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
			MyBase.New(mt)
		End Sub
		''' <summary>
		''' The parent constructors come in pairs, one for a row view and one for a raw table row. A
		''' view can therefore be opened from either form of a COMBOBOXDEF parent, or of a parent of
		''' this same type.
		''' </summary>
		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01RowView, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property


		''' <summary>
		''' The CType cast fails at run time unless the inner row is a COMBOBOXDEF_VALUEST01Row,
		''' which is the type the table's NewRow override creates.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As dm.ModelRowBase) As dm.ModelRowBase
			Return New COMBOBOXDEF_VALUEST01RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST01RowView)
			End Get
		End Property


		Public Class COMBOBOXDEF_VALUEST01Table
			Inherits VB_PI_IPFD.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table

			''' <summary>
			''' Clone needs this parameterless constructor to pass an empty instance to InitClone;
			''' being Protected, outside code cannot create a table with no parent.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
				MyBase.New(parentTable)
			End Sub

			Public Overrides Function Clone() As dm.ModelTable
				Return DirectCast(InitClone(New COMBOBOXDEF_VALUEST01Table()), dm.ModelTable)
			End Function

			''' <summary>
			''' The checks run in order and the first match wins. For example, a COMBOBOXDEFRowView
			''' parent gives a view built from that row view and parentRelation, while a parent of
			''' any other type falls through to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As dm.ModelRelation, parentRow As dm.ModelRowBase) As dm.ModelView
				If parentRow Is Nothing Then Return New COMBOBOXDEF_VALUEST01View(Me)
				If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
					Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
				End If
				If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
					Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
				End If
				If TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
					Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
				End If
				If TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
					Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Builds the derived row type, so rows from this table pass the cast in the view's
			''' NewRow.
			''' </summary>
			Public Overrides Function NewRow() As dm.ModelRowBase
				Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(COMBOBOXDEF_VALUEST01Row)
				End Get
			End Property


			Public Class COMBOBOXDEF_VALUEST01Row
				Inherits VB_PI_IPFD.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row

				Public Sub New(table As COMBOBOXDEF_VALUEST01Table)
					MyBase.New(table)
				End Sub

			End Class

		End Class


		Public Class COMBOBOXDEF_VALUEST01RowView
			Inherits VB_PI_IPFD.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView

			Public Sub New(container As COMBOBOXDEF_VALUEST01View, innerRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

End Namespace
