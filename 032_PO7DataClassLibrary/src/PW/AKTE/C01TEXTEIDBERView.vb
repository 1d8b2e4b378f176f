' Binds the ObroFen.Data base classes for C01TEXTEIDBER to concrete types: a view, its table, the
' table's row and the row view the view hands out. The table's CreateView picks a view constructor
' by the runtime type of the parent row. That row can come from P5AKTE or from this same type, or
' be absent. NewRow on the view wraps each inner row in a C01TEXTEIDBERRowView, matching the type
' RowType reports.
Imports ObroFen.Data

Namespace PW.AKTE

	Public Class C01TEXTEIDBERView
		Inherits BaseTypes.PW.AKTE.C01TEXTEIDBERView

		Public Sub New(ByVal mt As C01TEXTEIDBERTable)
			MyBase.New(mt)
		End Sub

		''' <summary>
		''' Both parent forms are accepted, the row view and the raw table row, for a P5AKTE parent
		''' and for a self-referencing parent; the relation is forwarded untouched.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As C01TEXTEIDBERView.C01TEXTEIDBERRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		''' <summary>
		''' gibt immer True zurück, wenn die View GUIfähig ist bzw als GUIfähig deklariert wurde
		''' </summary>
		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property


		''' <summary>
		''' Only a C01TEXTEIDBERRow passes the cast; a row of any other table throws
		''' InvalidCastException here.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New C01TEXTEIDBERRowView(Me, CType(innerRow, C01TEXTEIDBERTable.C01TEXTEIDBERRow))
		End Function


		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(C01TEXTEIDBERRowView)
			End Get
		End Property

#Region "Table"

		Public Class C01TEXTEIDBERTable
			Inherits BaseTypes.PW.AKTE.C01TEXTEIDBERView.C01TEXTEIDBERTable

			Protected Sub New()
				MyBase.New
			End Sub
			Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
				MyBase.New(parentTable)
			End Sub


			''' <summary>
			''' The protected parameterless constructor gives a table with no parent P5AKTE table;
			''' only the expressions and extended properties are carried over, and this method adds
			''' no rows.
			''' </summary>
			Public Overrides Function Clone() As ModelTable
				Dim t As ModelTable = New C01TEXTEIDBERTable
				MyBase.Expressions.CopyTo(t.Expressions)
				MyBase.ExtendedProperties.CopyTo(CType(t, ModelRowContainer).ExtendedProperties)
				Return t
			End Function

			''' <summary>
			''' A Nothing parent gives a view over this whole table and ignores parentRelation.
			''' Otherwise the first type test that matches decides the constructor. Example: a
			''' C01TEXTEIDBERRowView skips the two P5AKTE tests and gives a self-scoped view. Any
			''' type not listed is handed to the base method.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView

				If parentRow Is Nothing Then
					Return New C01TEXTEIDBERView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					Return New C01TEXTEIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New C01TEXTEIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is C01TEXTEIDBERView.C01TEXTEIDBERRowView Then
					Return New C01TEXTEIDBERView(CType(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow Then
					Return New C01TEXTEIDBERView(CType(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function


			''' <summary>
			''' The row is returned only after InitRow has processed it, and the result is InitRow's
			''' return value.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New C01TEXTEIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(C01TEXTEIDBERRow)
				End Get
			End Property

			Public Class C01TEXTEIDBERRow
				Inherits BaseTypes.PW.AKTE.C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow

				''' <summary>
				''' Standard Konstruktor Aufruf von <see cref="C01TEXTEIDBERTable">C01TEXTEIDBERTable</see>
				''' </summary>
				Public Sub New(ByVal table As C01TEXTEIDBERTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class

#End Region

#Region "Row"
		''' <summary>
		''' The view's NewRow creates these, pairing the view that owns them with the typed inner
		''' row.
		''' </summary>
		Public Class C01TEXTEIDBERRowView
			Inherits BaseTypes.PW.AKTE.C01TEXTEIDBERView.C01TEXTEIDBERRowView

				Public Sub New(ByVal container As C01TEXTEIDBERView, ByVal innerRow As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
					MyBase.New(container, innerRow)
				End Sub

		End Class
#End Region

	End Class

End Namespace
