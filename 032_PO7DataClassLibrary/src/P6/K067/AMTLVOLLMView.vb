' Specializes the generated AMTLVOLLM view, table and row types so that the view reports itself as
' GUI-compatible and every table, row and row view it creates is of these derived classes. A view
' is built either over a whole AMTLVOLLMTable or under a parent row reached through a relation.
' The table's CreateView picks the view constructor by the parent row's runtime type, and the
' view's NewRow wraps each table row in an AMTLVOLLMRowView. The table itself is created with a
' K067 table as its parent.
Imports ObroFen.GUI
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports System.ComponentModel

Namespace P6.K067


	Partial Public Class AMTLVOLLMView
		Inherits BaseTypes.P6.K067.AMTLVOLLMView
		Public Sub New(ByVal mt As AMTLVOLLMTable)
			MyBase.New(mt)
		End Sub
		Public Sub New(ByVal parentRow As K067View.K067RowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As K067View.K067Table.K067Row, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As AMTLVOLLMRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As AMTLVOLLMTable.AMTLVOLLMRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property
		''' <summary>
		''' Wraps a table row in a row view bound to this view; innerRow must be an AMTLVOLLMRow, or
		''' the cast throws InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New AMTLVOLLMRowView(Me, CType(innerRow, AMTLVOLLMTable.AMTLVOLLMRow))
		End Function
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(AMTLVOLLMView.AMTLVOLLMRowView)
			End Get
		End Property

		Partial Public Class AMTLVOLLMTable
			Inherits BaseTypes.P6.K067.AMTLVOLLMView.AMTLVOLLMTable

			''' <summary>
			''' Protected and empty so that Clone can create an instance without a parent table.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(ByVal parentTable As K067View.K067Table)
				MyBase.New(parentTable)
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New AMTLVOLLMTable())
			End Function
			''' <summary>
			''' Chooses the view constructor by the runtime type of parentRow, testing in the order
			''' shown. Nothing gives a view over this whole table, and any other row type falls
			''' through to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New AMTLVOLLMView(Me)
				ElseIf TypeOf parentRow Is K067View.K067RowView Then
					Return New AMTLVOLLMView(CType(parentRow, K067View.K067RowView), parentRelation)
				ElseIf TypeOf parentRow Is K067View.K067Table.K067Row Then
					Return New AMTLVOLLMView(CType(parentRow, K067View.K067Table.K067Row), parentRelation)
				ElseIf TypeOf parentRow Is AMTLVOLLMRowView Then
					Return New AMTLVOLLMView(CType(parentRow, AMTLVOLLMRowView), parentRelation)
				ElseIf TypeOf parentRow Is AMTLVOLLMTable.AMTLVOLLMRow Then
					Return New AMTLVOLLMView(CType(parentRow, AMTLVOLLMTable.AMTLVOLLMRow), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Creates a row bound to this table and passes it through InitRow before returning it.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New AMTLVOLLMRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(AMTLVOLLMTable.AMTLVOLLMRow)
				End Get
			End Property

			Partial Public Class AMTLVOLLMRow
				Inherits BaseTypes.P6.K067.AMTLVOLLMView.AMTLVOLLMTable.AMTLVOLLMRow

				Public Sub New(ByVal table As AMTLVOLLMTable)
					MyBase.New(table)
				End Sub
			End Class 'AMTLVOLLMRow

		End Class 'AMTLVOLLMTable

		Partial Public Class AMTLVOLLMRowView
			Inherits BaseTypes.P6.K067.AMTLVOLLMView.AMTLVOLLMRowView

			Public Sub New(ByVal container As AMTLVOLLMView, ByVal innerRow As AMTLVOLLMView.AMTLVOLLMTable.AMTLVOLLMRow)
				MyBase.New(container, innerRow)
			End Sub

		End Class 'AMTLVOLLMRowView
	End Class

End Namespace
