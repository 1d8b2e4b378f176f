' Supplies the VIELZWIDBER view family by overriding factory members of its base types, so each
' creation call yields these concrete classes. The table's CreateView returns a root view when no
' parent row is given, or a child view whose constructor is picked by the parent row's runtime
' type. Unknown parent types go to the base. The table's NewRow makes rows, and the view's
' NewRow(innerRow) wraps each one as a VIELZWIDBERRowView. Both RowType properties have to agree
' with those factories.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

''' <summary>
''' Locale Sicht Knoten (nicht editierbar) vom Typ VIELZWIDBERView
''' </summary>
''' <remarks></remarks>
Namespace P6.ADRS

	''' <summary>
	''' A VIELZWIDBER view, either over its whole table or as a child below an ADRS or VIELZWIDBER
	''' row, reached through a relation.
	''' </summary>
	Public Class VIELZWIDBERView
		Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VIELZWIDBERView

		''' <summary>
		''' This constructor is used by CreateView when there is no parent row.
		''' </summary>
		Sub New(mt As PO7DataClassLibrary.P6.ADRS.VIELZWIDBERView.VIELZWIDBERTable)
			MyBase.New(mt)
		End Sub

		''' <summary>
		''' These four overloads only forward to the base. Their parameter types let CreateView call
		''' the right one after its TypeOf tests.
		''' </summary>
		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		''' <summary>
		''' VIELZWIDBER parents let this view be nested under rows of its own kind.
		''' </summary>
		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.VIELZWIDBERView.VIELZWIDBERRowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' innerRow has to be a VIELZWIDBERRow or derived from it, or CType throws
		''' InvalidCastException.
		''' </summary>
		Protected Overrides Function [NewRow](innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New VIELZWIDBERRowView(Me, CType(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
		End Function

		''' <summary>
		''' The class returned here must equal what NewRow(innerRow) creates.
		''' </summary>
		Public Overrides ReadOnly Property [RowType]() As System.Type
			Get
				Return GetType(VIELZWIDBERRowView)
			End Get
		End Property

		''' <summary>
		''' Locale Sicht Tabelle (nicht editierbar) vom Typ VIELZWIDBERView
		''' </summary>
		''' <remarks></remarks>
		Public Class VIELZWIDBERTable
			Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VIELZWIDBERView.VIELZWIDBERTable

			''' <summary>
			''' Clone builds an empty instance with this constructor before InitClone fills it.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(parentTable As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable)
				MyBase.New(parentTable)
			End Sub

			Public Overrides Function [Clone]() As ObroFen.Data.ModelTable
				' The clone is this derived type, so its CreateView, NewRow and RowType stay the
				' ones defined here.
				Return MyBase.InitClone(New PO7DataClassLibrary.P6.ADRS.VIELZWIDBERView.VIELZWIDBERTable())
			End Function

			''' <summary>
			''' A missing parent gives a root view, the four recognised parent types give a child
			''' view with parentRelation, and other types are passed to the base.
			''' </summary>
			Public Overrides Function [CreateView](parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

				' Example: CreateView(rel, Nothing) returns New VIELZWIDBERView(Me), and rel is
				' not used.
				If parentRow Is Nothing Then

					Return New VIELZWIDBERView(Me)

				Else

					' The first matching test returns, so the branch order settles which
					' constructor a parent matching several types gets.
					If TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView Then

						Return New VIELZWIDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow Then

						Return New VIELZWIDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.VIELZWIDBERView.VIELZWIDBERRowView Then

						Return New VIELZWIDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.VIELZWIDBERView.VIELZWIDBERRowView), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow Then

						Return New VIELZWIDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)

					End If

					' This line is reached only when no test matched, and the base class chooses
					' the view.
					Return MyBase.[CreateView](parentRelation, parentRow)

				End If

			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' InitRow is given a row tied to this table. RowType must keep naming the same
				' class.
				Return MyBase.InitRow(New VIELZWIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property [RowType]() As System.Type
				Get
					Return GetType(VIELZWIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Locale Sicht Zeile (nicht editierbar) vom Typ VIELZWIDBERView
			''' </summary>
			''' <remarks></remarks>
			Public Class VIELZWIDBERRow
				Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow

				Public Sub New(table As PO7DataClassLibrary.P6.ADRS.VIELZWIDBERView.VIELZWIDBERTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		''' <summary>
		''' Locale Sicht Zeilensicht (nicht editierbar) vom Typ VIELZWIDBERView
		''' </summary>
		''' <remarks></remarks>
		Public Class VIELZWIDBERRowView
			Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VIELZWIDBERView.VIELZWIDBERRowView

			''' <summary>
			''' Links the container view with one typed inner row. The view's NewRow(innerRow) calls
			''' this constructor.
			''' </summary>
			Sub New(container As VIELZWIDBERView, innerRow As PO7DataClassLibrary.P6.ADRS.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

End Namespace
