' Compiled only under the GUI symbol, these nested view, table, row and row-view classes override
' their base counterparts so that the rows and views they build are of these GUI types. The table
' creates raw rows through NewRow and InitRow, and the view wraps each raw row in a
' WIDGST01RowView through its own NewRow. CreateView chooses a view constructor from the runtime
' type of the parent row, which may belong to the WIDG level or to this same level.
#If GUI Then
Imports ObroFen.Data.Specialized

Namespace PO.WIDG

	Public Class WIDGST01View
		Inherits PO7DataClassLibrary.BaseTypes.PO.WIDG.WIDGST01View

		Public Sub New(ByVal mt As WIDGST01Table)
			MyBase.New(mt)
		End Sub

		''' <summary>
		''' The four parent-based constructors cover a parent given either as a row view or as a raw
		''' table row, at either the WIDG level or the WIDGST01 level, each paired with the relation
		''' that links parent and child.
		''' </summary>
		Public Sub New(ByVal parentRow As WIDGView.WIDGRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As WIDGView.WIDGTable.WIDGRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As WIDGST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As WIDGST01Table.WIDGST01Row, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' The cast requires the inner row to be a WIDGST01Row; any other row type makes CType
		''' throw an InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New WIDGST01RowView(Me, CType(innerRow, WIDGST01Table.WIDGST01Row))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(WIDGST01RowView)
			End Get
		End Property

		Public Class WIDGST01Table
			Inherits PO7DataClassLibrary.BaseTypes.PO.WIDG.WIDGST01View.WIDGST01Table

			Protected Sub New()
				MyBase.New()
			End Sub

			Public Sub New(ByVal parentTable As WIDGView.WIDGTable)
				MyBase.New(parentTable)
			End Sub

			''' <summary>
			''' Uses the protected parameterless constructor, so the clone starts with no parent
			''' table, and InitClone fills it from this instance.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New WIDGST01Table())
			End Function

			''' <summary>
			''' Builds the single child table with this table passed as its parent.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim paramTable As New USERPARAMFICNTXTable(Me)
			End Sub

			''' <summary>
			''' The checks run in order, and the first match wins. For example, a
			''' WIDGView.WIDGRowView parent produces a WIDGST01View built from that row view and
			''' parentRelation. A null parent produces a view over this table alone. Any unlisted
			''' type is passed on to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If (parentRow Is Nothing) Then
					Return New WIDGST01View(Me)
				ElseIf (TypeOf parentRow Is WIDGView.WIDGRowView) Then
					Return New WIDGST01View(CType(parentRow, WIDGView.WIDGRowView), parentRelation)
				ElseIf (TypeOf parentRow Is WIDGView.WIDGTable.WIDGRow) Then
					Return New WIDGST01View(CType(parentRow, WIDGView.WIDGTable.WIDGRow), parentRelation)
				ElseIf (TypeOf parentRow Is WIDGST01RowView) Then
					Return New WIDGST01View(CType(parentRow, WIDGST01RowView), parentRelation)
				ElseIf (TypeOf parentRow Is WIDGST01Table.WIDGST01Row) Then
					Return New WIDGST01View(CType(parentRow, WIDGST01Table.WIDGST01Row), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			''' <summary>
			''' New rows go through InitRow, so every row made here is of the GUI row type that
			''' RowType reports.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New WIDGST01Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(WIDGST01Row)
				End Get
			End Property

			Public Class WIDGST01Row
				Inherits PO7DataClassLibrary.BaseTypes.PO.WIDG.WIDGST01View.WIDGST01Table.WIDGST01Row

				Public Sub New(ByVal table As WIDGST01Table)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		Public Class WIDGST01RowView
			Inherits PO7DataClassLibrary.BaseTypes.PO.WIDG.WIDGST01View.WIDGST01RowView

			Public Sub New(ByVal container As WIDGST01View, ByVal innerRow As WIDGST01Table.WIDGST01Row)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

End Namespace
#End If
