' Provides the concrete VERBANDBER view, table, row and row-view classes by overriding factory
' members of their base types. When asked for a view, the table either builds a root view over
' itself or picks a child-view constructor from the runtime type of the parent row. Otherwise it
' defers to its base. Rows come from the table's NewRow, and the view turns each inner row into a
' VERBANDBERRowView. The RowType properties mirror these factories and must name the same classes.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

''' <summary>
''' Locale Sicht Knoten (nicht editierbar) vom Typ VERBANDBERView
''' </summary>
''' <remarks></remarks>
Namespace P6.ADRS

	''' <summary>
	''' A view on a VERBANDBERTable, at the root or below an ADRS or VERBANDBER row by way of a
	''' relation.
	''' </summary>
	Public Class VERBANDBERView
		Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VERBANDBERView

		''' <summary>
		''' CreateView builds the root view with this constructor when parentRow is Nothing.
		''' </summary>
		Sub New(mt As PO7DataClassLibrary.P6.ADRS.VERBANDBERView.VERBANDBERTable)
			MyBase.New(mt)
		End Sub

		''' <summary>
		''' The parent overloads only forward to the base. CreateView selects one after testing the
		''' parent's type, and the relation passes through as given.
		''' </summary>
		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		''' <summary>
		''' With a VERBANDBER row view or row as parent, this view can appear under rows of its own
		''' kind.
		''' </summary>
		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.VERBANDBERView.VERBANDBERRowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.VERBANDBERView.VERBANDBERTable.VERBANDBERRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' If innerRow is not a VERBANDBERRow or derived from it, CType throws
		''' InvalidCastException.
		''' </summary>
		Protected Overrides Function [NewRow](innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New VERBANDBERRowView(Me, CType(innerRow, VERBANDBERTable.VERBANDBERRow))
		End Function

		''' <summary>
		''' Reports the class that NewRow(innerRow) produces.
		''' </summary>
		Public Overrides ReadOnly Property [RowType]() As System.Type
			Get
				Return GetType(VERBANDBERRowView)
			End Get
		End Property

		''' <summary>
		''' Locale Sicht Tabelle (nicht editierbar) vom Typ VERBANDBERView
		''' </summary>
		''' <remarks></remarks>
		Public Class VERBANDBERTable
			Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VERBANDBERView.VERBANDBERTable

			''' <summary>
			''' Clone creates an empty table with this constructor and hands it to InitClone to
			''' fill.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(parentTable As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable)
				MyBase.New(parentTable)
			End Sub

			Public Overrides Function [Clone]() As ObroFen.Data.ModelTable
				' Instantiating this type, not the base table, keeps the clone's factory
				' overrides.
				Return MyBase.InitClone(New PO7DataClassLibrary.P6.ADRS.VERBANDBERView.VERBANDBERTable())
			End Function

			''' <summary>
			''' The view is chosen by parent. Nothing gives a root view, one of four known types
			''' gives a child view bound to parentRelation, and anything else is handled by the
			''' base.
			''' </summary>
			Public Overrides Function [CreateView](parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

				' Example: if parentRow is Nothing, the method returns New VERBANDBERView(Me) and
				' parentRelation plays no part.
				If parentRow Is Nothing Then

					Return New VERBANDBERView(Me)

				Else

					' Only the first true test returns, so reordering the branches changes the
					' result for a parent that matches more than one.
					If TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView Then

						Return New VERBANDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow Then

						Return New VERBANDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.VERBANDBERView.VERBANDBERRowView Then

						Return New VERBANDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.VERBANDBERView.VERBANDBERRowView), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.VERBANDBERView.VERBANDBERTable.VERBANDBERRow Then

						Return New VERBANDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.VERBANDBERView.VERBANDBERTable.VERBANDBERRow), parentRelation)

					End If

					' This line is reached only when parentRow matches none of the four types. The
					' base implementation then determines the view.
					Return MyBase.[CreateView](parentRelation, parentRow)

				End If

			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' The new row belongs to this table before InitRow receives it. RowType below
				' names the same class.
				Return MyBase.InitRow(New VERBANDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property [RowType]() As System.Type
				Get
					Return GetType(VERBANDBERRow)
				End Get
			End Property

			''' <summary>
			''' Locale Sicht Zeile (nicht editierbar) vom Typ VERBANDBERView
			''' </summary>
			''' <remarks></remarks>
			Public Class VERBANDBERRow
				Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VERBANDBERView.VERBANDBERTable.VERBANDBERRow

				Public Sub New(table As PO7DataClassLibrary.P6.ADRS.VERBANDBERView.VERBANDBERTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		''' <summary>
		''' Locale Sicht Zeilensicht (nicht editierbar) vom Typ VERBANDBERView
		''' </summary>
		''' <remarks></remarks>
		Public Class VERBANDBERRowView
			Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VERBANDBERView.VERBANDBERRowView

			''' <summary>
			''' Joins the view to a typed inner row. It is created by the view's NewRow(innerRow).
			''' </summary>
			Sub New(container As VERBANDBERView, innerRow As PO7DataClassLibrary.P6.ADRS.VERBANDBERView.VERBANDBERTable.VERBANDBERRow)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

End Namespace
