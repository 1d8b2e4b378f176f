' Derives the IPFDST02 view, table, row and row-view types from their generated bases, so that
' IPFDST02 data is created with these types. A view covers either the whole table or the rows
' under a parent row, which may be an IPFD row or an IPFDST02 row. The table's CreateView picks
' the constructor from the parent's runtime type, and the table also sets up a TXTID child table
' when asked to create its children.
Option Strict Off

Imports dm = ObroFen.Data
Imports VB_PI_IPFD = PO7DataClassLibrary.BaseTypes.PI.IPFD

Namespace PI.IPFD

	''' <summary>
	''' Datasource object to be used for database access
	''' </summary>
	Public Class IPFDST02View
		Inherits VB_PI_IPFD.IPFDST02View

		''' <summary>
		''' Opens a view over the whole table with no parent row.
		''' </summary>
		Public Sub New(ByVal mt As IPFDST02Table)
			MyBase.New(mt)
		End Sub
		Public Sub New(ByVal parentRow As IPFDView.IPFDRowView, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As IPFDView.IPFDTable.IPFDRow, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As IPFDST02RowView, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As IPFDST02Table.IPFDST02Row, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property


		''' <summary>
		''' The cast requires an IPFDST02Row; the table's NewRow override creates that type.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As dm.ModelRowBase) As dm.ModelRowBase
			Return New IPFDST02RowView(Me, CType(innerRow, IPFDST02Table.IPFDST02Row))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(IPFDST02RowView)
			End Get
		End Property


		Public Class IPFDST02Table
			Inherits VB_PI_IPFD.IPFDST02View.IPFDST02Table

			''' <summary>
			''' Protected and empty so that Clone can pass a new instance to InitClone.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(parentTable As IPFDView.IPFDTable)
				MyBase.New(parentTable)
			End Sub

			Public Overrides Function Clone() As dm.ModelTable
				Return DirectCast(InitClone(New IPFDST02Table()), dm.ModelTable)
			End Function

			''' <summary>
			''' The new TXTID table is held only in a local variable; any link to this table has to
			''' come from its constructor, which receives Me.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim txtidTable As New VB_PI_IPFD.IPFDST02View.TXTIDTable(Me)
			End Sub

			''' <summary>
			''' The first matching test wins. An IPFDRowView parent, for example, gives a view built
			''' from that row view and parentRelation; a parent of any other type goes to the base
			''' method.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As dm.ModelRelation, parentRow As dm.ModelRowBase) As dm.ModelView
				If parentRow Is Nothing Then Return New IPFDST02View(Me)
				If TypeOf parentRow Is IPFDView.IPFDRowView Then
					Return New IPFDST02View(CType(parentRow, IPFDView.IPFDRowView), parentRelation)
				End If
				If TypeOf parentRow Is IPFDView.IPFDTable.IPFDRow Then
					Return New IPFDST02View(CType(parentRow, IPFDView.IPFDTable.IPFDRow), parentRelation)
				End If
				If TypeOf parentRow Is IPFDST02View.IPFDST02RowView Then
					Return New IPFDST02View(CType(parentRow, IPFDST02View.IPFDST02RowView), parentRelation)
				End If
				If TypeOf parentRow Is IPFDST02View.IPFDST02Table.IPFDST02Row Then
					Return New IPFDST02View(CType(parentRow, IPFDST02View.IPFDST02Table.IPFDST02Row), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Makes the derived row type so the view's NewRow cast succeeds.
			''' </summary>
			Public Overrides Function NewRow() As dm.ModelRowBase
				Return InitRow(New IPFDST02Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(IPFDST02Row)
				End Get
			End Property


			Public Class IPFDST02Row
				Inherits VB_PI_IPFD.IPFDST02View.IPFDST02Table.IPFDST02Row

				Public Sub New(table As IPFDST02Table)
					MyBase.New(table)
				End Sub

			End Class

		End Class


		Public Class IPFDST02RowView
			Inherits VB_PI_IPFD.IPFDST02View.IPFDST02RowView

			Public Sub New(container As IPFDST02View, innerRow As IPFDST02Table.IPFDST02Row)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

End Namespace
