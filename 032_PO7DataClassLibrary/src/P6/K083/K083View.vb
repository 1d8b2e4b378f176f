' Wraps the K083 table in a GUI-ready view. A view built from a document first creates a K083Table
' for it. The table produces K083Row objects and constructs its two user-data child tables, and
' the view wraps each inner row in a K083RowView. RowType on the view and on the table must name
' the same types that the matching NewRow methods create, so each pair has to change together.
Imports ObroFen

Namespace P6.K083

	Public Class K083View
		Inherits PO7DataClassLibrary.BaseTypes.P6.K083.K083View

		Sub New(ByVal document As K083Document)
			' Chains to the table-based constructor, so every document-based view gets its own new
			' table.
			Me.New(New K083Table(document))
		End Sub

		Sub New(ByVal mt As K083Table)
			MyBase.New(mt)
		End Sub

		Sub New(ByVal parentRow As K083RowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Sub New(ByVal parentRow As K083Table.K083Row, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

#Region "IsGUICompatible"
		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property
#End Region

		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			' innerRow must be a K083Row: CType throws InvalidCastException for any other row type
			' and passes Nothing through unchanged.
			Return New K083RowView(Me, CType(innerRow, K083View.K083Table.K083Row))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(K083RowView)
			End Get
		End Property


		Public Class K083Table
			Inherits PO7DataClassLibrary.BaseTypes.P6.K083.K083View.K083Table

			''' <summary>
			''' Builds an instance without a document, so that Clone can hand an empty table to
			''' InitClone.
			''' </summary>
			Protected Sub New()
			End Sub

			Sub New(ByVal document As K083Document)
				MyBase.New(document)
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New K083View.K083Table())
			End Function

			Protected Overrides Sub CreateChildTables()
				' Each child table is constructed with Me as its parent argument.
				Dim reportTableUSERDATAENIDB As K083View.USERDATAENIDBERTable = New K083View.USERDATAENIDBERTable(Me)
				Dim reportTableUSERDATZUIDB As K083View.USERDATZUIDBERTable = New K083View.USERDATZUIDBERTable(Me)

			End Sub


#Region "CreateView"
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				' Ignores both arguments and returns a new top-level view around this same table,
				' whatever the parent row or relation.
				Return New K083View(Me)
			End Function
#End Region

#Region "NewRow"
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New K083Row(Me))
			End Function
#End Region

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(K083Row)
				End Get
			End Property

			Public Class K083Row
				Inherits PO7DataClassLibrary.BaseTypes.P6.K083.K083View.K083Table.K083Row

				Sub New(ByVal table As K083View.K083Table)
					MyBase.New(table)
				End Sub

			End Class ' K083Row

		End Class ' K083Table


		Public Class K083RowView
			Inherits PO7DataClassLibrary.BaseTypes.P6.K083.K083View.K083RowView

			Sub New(ByVal container As K083View, ByVal innerRow As K083View.K083Table.K083Row)
				MyBase.New(container, innerRow)
			End Sub

		End Class 'K083RowView

	End Class '--- K083View
End Namespace
