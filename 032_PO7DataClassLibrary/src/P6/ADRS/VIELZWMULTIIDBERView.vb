' Defines the concrete VIELZWMULTIIDBER view, table, row and row-view classes, overriding factory
' members of their base types so that each creation returns these classes. Views come from the
' table's CreateView. That method makes a root view when there is no parent row, or chooses a
' child-view constructor from the parent row's runtime type, and hands other parent types to the
' base. Rows come from the table's NewRow, and the view wraps each inner row as a
' VIELZWMULTIIDBERRowView. The RowType properties report the same classes, so factories and
' properties change together.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

''' <summary>
''' Locale Sicht Knoten (nicht editierbar) vom Typ VIELZWMULTIIDBERView
''' </summary>
''' <remarks></remarks>
Namespace P6.ADRS

	''' <summary>
	''' A view on a VIELZWMULTIIDBERTable, at the root or as a child beneath an ADRS or
	''' VIELZWMULTIIDBER row through a relation.
	''' </summary>
	Public Class VIELZWMULTIIDBERView
		Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VIELZWMULTIIDBERView

		''' <summary>
		''' CreateView takes this path for a parentless view over the whole table.
		''' </summary>
		Sub New(mt As PO7DataClassLibrary.P6.ADRS.VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable)
			MyBase.New(mt)
		End Sub

		''' <summary>
		''' The four parent overloads only forward to the base. The parameter type is what
		''' CreateView selects on, and the relation passes through untouched.
		''' </summary>
		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		''' <summary>
		''' Using VIELZWMULTIIDBER rows as parents allows this view to nest under its own rows.
		''' </summary>
		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.VIELZWMULTIIDBERView.VIELZWMULTIIDBERRowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' CType throws InvalidCastException if innerRow is not a VIELZWMULTIIDBERRow or a type
		''' derived from it.
		''' </summary>
		Protected Overrides Function [NewRow](innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New VIELZWMULTIIDBERRowView(Me, CType(innerRow, VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow))
		End Function

		''' <summary>
		''' Names the row view class, which is the one NewRow(innerRow) builds.
		''' </summary>
		Public Overrides ReadOnly Property [RowType]() As System.Type
			Get
				Return GetType(VIELZWMULTIIDBERRowView)
			End Get
		End Property

		''' <summary>
		''' Locale Sicht Tabelle (nicht editierbar) vom Typ VIELZWMULTIIDBERView
		''' </summary>
		''' <remarks></remarks>
		Public Class VIELZWMULTIIDBERTable
			Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable

			''' <summary>
			''' Clone uses this empty constructor and lets InitClone fill the new instance.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(parentTable As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable)
				MyBase.New(parentTable)
			End Sub

			Public Overrides Function [Clone]() As ObroFen.Data.ModelTable
				' Creating this derived type means the copy keeps the overrides of this class
				' rather than the base table's.
				Return MyBase.InitClone(New PO7DataClassLibrary.P6.ADRS.VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable())
			End Function

			''' <summary>
			''' The result depends on the parent. Nothing yields a root view, the four known types
			''' yield a child view bound to parentRelation, and any other type is delegated to the
			''' base.
			''' </summary>
			Public Overrides Function [CreateView](parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

				' Example: with parentRow Nothing the call returns New VIELZWMULTIIDBERView(Me),
				' and parentRelation is unused.
				If parentRow Is Nothing Then

					Return New VIELZWMULTIIDBERView(Me)

				Else

					' The tests run in order and the first match wins, so for a parent passing
					' several tests the branch order decides.
					If TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView Then

						Return New VIELZWMULTIIDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow Then

						Return New VIELZWMULTIIDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.VIELZWMULTIIDBERView.VIELZWMULTIIDBERRowView Then

						Return New VIELZWMULTIIDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.VIELZWMULTIIDBERView.VIELZWMULTIIDBERRowView), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow Then

						Return New VIELZWMULTIIDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow), parentRelation)

					End If

					' This line is reached only when parentRow fits none of the four types,
					' leaving the choice to the base implementation.
					Return MyBase.[CreateView](parentRelation, parentRow)

				End If

			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' The row is bound to this table and then passed to InitRow. RowType below must
				' name the same class.
				Return MyBase.InitRow(New VIELZWMULTIIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property [RowType]() As System.Type
				Get
					Return GetType(VIELZWMULTIIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Locale Sicht Zeile (nicht editierbar) vom Typ VIELZWMULTIIDBERView
			''' </summary>
			''' <remarks></remarks>
			Public Class VIELZWMULTIIDBERRow
				Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow

				Public Sub New(table As PO7DataClassLibrary.P6.ADRS.VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		''' <summary>
		''' Locale Sicht Zeilensicht (nicht editierbar) vom Typ VIELZWMULTIIDBERView
		''' </summary>
		''' <remarks></remarks>
		Public Class VIELZWMULTIIDBERRowView
			Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VIELZWMULTIIDBERView.VIELZWMULTIIDBERRowView

			''' <summary>
			''' Associates the owning view with its typed inner row. It is created from the view's
			''' NewRow(innerRow).
			''' </summary>
			Sub New(container As VIELZWMULTIIDBERView, innerRow As PO7DataClassLibrary.P6.ADRS.VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

End Namespace
