' Binds the UIDBEABER view, its table and its row types together by overriding base-type factory
' members, so each creation call returns these concrete classes. A table builds views through
' CreateView, which picks a view constructor by the runtime type of the parent row, and builds
' rows through NewRow. A view wraps each inner row in a UIDBEABERRowView. The RowType properties
' name the same classes the factories create, so a change to one must be matched in the other.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

''' <summary>
''' Locale Sicht Knoten (nicht editierbar) vom Typ UIDBEABERView
''' </summary>
''' <remarks></remarks>
Namespace P6.ADRS

	''' <summary>
	''' A root view over a UIDBEABERTable, or a child view reached through a relation from an ADRS
	''' row or from a UIDBEABER row.
	''' </summary>
	Public Class UIDBEABERView
		Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.UIDBEABERView

		''' <summary>
		''' CreateView calls this when there is no parent row, giving a view over the whole table.
		''' </summary>
		Sub New(mt As PO7DataClassLibrary.P6.ADRS.UIDBEABERView.UIDBEABERTable)
			MyBase.New(mt)
		End Sub

		''' <summary>
		''' The four parent constructors differ only in the parameter type. CreateView chooses one
		''' by the parent's runtime type and passes the relation through unchanged.
		''' </summary>
		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		''' <summary>
		''' Taking a UIDBEABER row view or row as parent lets this view nest under rows of its own
		''' kind.
		''' </summary>
		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.UIDBEABERView.UIDBEABERRowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.UIDBEABERView.UIDBEABERTable.UIDBEABERRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' innerRow must be a UIDBEABERRow or derived from it, because any other row makes CType
		''' throw InvalidCastException.
		''' </summary>
		Protected Overrides Function [NewRow](innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New UIDBEABERRowView(Me, CType(innerRow, UIDBEABERTable.UIDBEABERRow))
		End Function

		''' <summary>
		''' Names the row view class, matching what NewRow(innerRow) returns.
		''' </summary>
		Public Overrides ReadOnly Property [RowType]() As System.Type
			Get
				Return GetType(UIDBEABERRowView)
			End Get
		End Property

		''' <summary>
		''' Locale Sicht Tabelle (nicht editierbar) vom Typ UIDBEABERView
		''' </summary>
		''' <remarks></remarks>
		Public Class UIDBEABERTable
			Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.UIDBEABERView.UIDBEABERTable

			''' <summary>
			''' Clone uses this constructor and passes the empty instance to InitClone.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(parentTable As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable)
				MyBase.New(parentTable)
			End Sub

			Public Overrides Function [Clone]() As ObroFen.Data.ModelTable
				' Creating this exact type keeps the overrides of this class on the clone instead
				' of those of the base table.
				Return MyBase.InitClone(New PO7DataClassLibrary.P6.ADRS.UIDBEABERView.UIDBEABERTable())
			End Function

			''' <summary>
			''' No parent gives a root view. Each of four known parent types gives a child view tied
			''' to parentRelation. Any other parent goes to the base implementation.
			''' </summary>
			Public Overrides Function [CreateView](parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

				' Example: if parentRow is Nothing, the result is New UIDBEABERView(Me) and
				' parentRelation is not used.
				If parentRow Is Nothing Then

					Return New UIDBEABERView(Me)

				Else

					' The checks run in order and the first match returns, so a parent that passes
					' several checks gets the earliest constructor.
					If TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView Then

						Return New UIDBEABERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow Then

						Return New UIDBEABERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.UIDBEABERView.UIDBEABERRowView Then

						Return New UIDBEABERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.UIDBEABERView.UIDBEABERRowView), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.UIDBEABERView.UIDBEABERTable.UIDBEABERRow Then

						Return New UIDBEABERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.UIDBEABERView.UIDBEABERTable.UIDBEABERRow), parentRelation)

					End If

					' This line is reached only when parentRow is none of the four types above,
					' and the base class decides the result.
					Return MyBase.[CreateView](parentRelation, parentRow)

				End If

			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' InitRow receives a row already bound to this table. RowType below must name the
				' same class.
				Return MyBase.InitRow(New UIDBEABERRow(Me))
			End Function

			Public Overrides ReadOnly Property [RowType]() As System.Type
				Get
					Return GetType(UIDBEABERRow)
				End Get
			End Property

			''' <summary>
			''' Locale Sicht Zeile (nicht editierbar) vom Typ UIDBEABERView
			''' </summary>
			''' <remarks></remarks>
			Public Class UIDBEABERRow
				Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.UIDBEABERView.UIDBEABERTable.UIDBEABERRow

				Public Sub New(table As PO7DataClassLibrary.P6.ADRS.UIDBEABERView.UIDBEABERTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		''' <summary>
		''' Locale Sicht Zeilensicht (nicht editierbar) vom Typ UIDBEABERView
		''' </summary>
		''' <remarks></remarks>
		Public Class UIDBEABERRowView
			Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.UIDBEABERView.UIDBEABERRowView

			''' <summary>
			''' Pairs the owning view with its typed inner row. NewRow(innerRow) of the view creates
			''' it.
			''' </summary>
			Sub New(container As UIDBEABERView, innerRow As PO7DataClassLibrary.P6.ADRS.UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

End Namespace
