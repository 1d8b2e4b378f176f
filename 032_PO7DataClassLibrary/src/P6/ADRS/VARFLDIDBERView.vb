' Connects the VARFLDIDBER view, table and row classes through overridden factory members of their
' base types. The table's CreateView returns a root view when it has no parent, or a child view
' whose constructor is chosen by testing the parent row's runtime type. The table's NewRow creates
' rows, and the view's NewRow(innerRow) wraps each of them in a VARFLDIDBERRowView. Each RowType
' property reports the class its matching factory produces, and the two are kept in step.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

''' <summary>
''' Locale Sicht Knoten (nicht editierbar) vom Typ VARFLDIDBERView
''' </summary>
''' <remarks></remarks>
Namespace P6.ADRS

	''' <summary>
	''' A view over a VARFLDIDBERTable, either standalone or as a child reached from an ADRS row or
	''' a VARFLDIDBER row through a relation.
	''' </summary>
	Public Class VARFLDIDBERView
		Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VARFLDIDBERView

		''' <summary>
		''' This constructor is used for the parentless case of CreateView.
		''' </summary>
		Sub New(mt As PO7DataClassLibrary.P6.ADRS.VARFLDIDBERView.VARFLDIDBERTable)
			MyBase.New(mt)
		End Sub

		''' <summary>
		''' All four parent constructors only forward to the base. Their parameter types let
		''' CreateView reach the right one after a TypeOf test.
		''' </summary>
		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		''' <summary>
		''' Accepting VARFLDIDBER rows as parents allows a view of this kind beneath its own rows.
		''' </summary>
		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.VARFLDIDBERView.VARFLDIDBERRowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(parentRow As PO7DataClassLibrary.P6.ADRS.VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' CType throws InvalidCastException unless innerRow is a VARFLDIDBERRow or derived from
		''' it.
		''' </summary>
		Protected Overrides Function [NewRow](innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New VARFLDIDBERRowView(Me, CType(innerRow, VARFLDIDBERTable.VARFLDIDBERRow))
		End Function

		''' <summary>
		''' Matches the type of object that NewRow(innerRow) creates.
		''' </summary>
		Public Overrides ReadOnly Property [RowType]() As System.Type
			Get
				Return GetType(VARFLDIDBERRowView)
			End Get
		End Property

		''' <summary>
		''' Locale Sicht Tabelle (nicht editierbar) vom Typ VARFLDIDBERView
		''' </summary>
		''' <remarks></remarks>
		Public Class VARFLDIDBERTable
			Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VARFLDIDBERView.VARFLDIDBERTable

			''' <summary>
			''' This empty constructor serves Clone, whose new instance is filled by InitClone.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(parentTable As PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable)
				MyBase.New(parentTable)
			End Sub

			Public Overrides Function [Clone]() As ObroFen.Data.ModelTable
				' The new object is of this derived type, so the copy keeps this class's
				' overrides.
				Return MyBase.InitClone(New PO7DataClassLibrary.P6.ADRS.VARFLDIDBERView.VARFLDIDBERTable())
			End Function

			''' <summary>
			''' The result depends on parentRow. Nothing gives a root view, the four listed types
			''' give a child view with parentRelation, and every other type falls through to the
			''' base.
			''' </summary>
			Public Overrides Function [CreateView](parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

				' Example: a call with parentRow Nothing returns New VARFLDIDBERView(Me), ignoring
				' parentRelation.
				If parentRow Is Nothing Then

					Return New VARFLDIDBERView(Me)

				Else

					' The tests are evaluated top to bottom and the first that matches returns, so
					' the order decides which constructor runs.
					If TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView Then

						Return New VARFLDIDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSRowView), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow Then

						Return New VARFLDIDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.ADRSView.ADRSTable.ADRSRow), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.VARFLDIDBERView.VARFLDIDBERRowView Then

						Return New VARFLDIDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.VARFLDIDBERView.VARFLDIDBERRowView), parentRelation)

					ElseIf TypeOf (parentRow) Is PO7DataClassLibrary.P6.ADRS.VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow Then

						Return New VARFLDIDBERView(CType(parentRow, PO7DataClassLibrary.P6.ADRS.VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow), parentRelation)

					End If

					' This line is reached only for a parent of none of the four types, and the
					' base implementation decides the outcome.
					Return MyBase.[CreateView](parentRelation, parentRow)

				End If

			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' The row is built for this table and passed through InitRow. RowType must stay
				' the same class.
				Return MyBase.InitRow(New VARFLDIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property [RowType]() As System.Type
				Get
					Return GetType(VARFLDIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Locale Sicht Zeile (nicht editierbar) vom Typ VARFLDIDBERView
			''' </summary>
			''' <remarks></remarks>
			Public Class VARFLDIDBERRow
				Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow

				Public Sub New(table As PO7DataClassLibrary.P6.ADRS.VARFLDIDBERView.VARFLDIDBERTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		''' <summary>
		''' Locale Sicht Zeilensicht (nicht editierbar) vom Typ VARFLDIDBERView
		''' </summary>
		''' <remarks></remarks>
		Public Class VARFLDIDBERRowView
			Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.VARFLDIDBERView.VARFLDIDBERRowView

			''' <summary>
			''' Binds the container view to one typed inner row. The view's NewRow(innerRow) calls
			''' this constructor.
			''' </summary>
			Sub New(container As VARFLDIDBERView, innerRow As PO7DataClassLibrary.P6.ADRS.VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

End Namespace
