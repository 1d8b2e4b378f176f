' Presents the K095AKTE table as a GUI-ready view. Building the view from a document first creates
' a K095AKTETable. That table makes K095AKTERow objects and constructs its two user-data child
' tables, and the view wraps each row in a K095AKTERowView. Each RowType must agree with the type
' its sibling NewRow builds, so the two members are edited together.
Imports ObroFen

Namespace P6.K095AKTE

	Public Class K095AKTEView
		Inherits PO7DataClassLibrary.BaseTypes.P6.K095AKTE.K095AKTEView

		Sub New(ByVal document As K095AKTEDocument)
			' Passes a freshly built table to the table-based constructor, so views built from the
			' same document never share a table.
			Me.New(New K095AKTETable(document))
		End Sub

		Sub New(ByVal mt As K095AKTETable)
			MyBase.New(mt)
		End Sub

		Sub New(ByVal parentRow As K095AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Sub New(ByVal parentRow As K095AKTETable.K095AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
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
			' Expects a K095AKTERow: CType throws InvalidCastException for any other row type and
			' returns Nothing when given Nothing.
			Return New K095AKTERowView(Me, CType(innerRow, K095AKTEView.K095AKTETable.K095AKTERow))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(K095AKTERowView)
			End Get
		End Property


		Public Class K095AKTETable
			Inherits PO7DataClassLibrary.BaseTypes.P6.K095AKTE.K095AKTEView.K095AKTETable

			''' <summary>
			''' Provides a document-free instance that Clone passes to InitClone for filling.
			''' </summary>
			Protected Sub New()
			End Sub

			Sub New(ByVal document As K095AKTEDocument)
				MyBase.New(document)
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New K095AKTEView.K095AKTETable())
			End Function

			Protected Overrides Sub CreateChildTables()
				' Me is handed to each child table constructor as the parent table.
				Dim reportTableUSERDATAENIDB As K095AKTEView.USERDATAENIDBERTable = New K095AKTEView.USERDATAENIDBERTable(Me)
				Dim reportTableUSERDATZUIDB As K095AKTEView.USERDATZUIDBERTable = New K095AKTEView.USERDATZUIDBERTable(Me)

			End Sub


#Region "CreateView"
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				' Whatever parent row or relation is supplied, this returns a new top-level view
				' around this table.
				Return New K095AKTEView(Me)
			End Function
#End Region

#Region "NewRow"
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New K095AKTERow(Me))
			End Function
#End Region

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(K095AKTERow)
				End Get
			End Property

			Public Class K095AKTERow
				Inherits PO7DataClassLibrary.BaseTypes.P6.K095AKTE.K095AKTEView.K095AKTETable.K095AKTERow

				Sub New(ByVal table As K095AKTEView.K095AKTETable)
					MyBase.New(table)
				End Sub

			End Class ' K095AKTERow

		End Class ' K095AKTETable


		Public Class K095AKTERowView
			Inherits PO7DataClassLibrary.BaseTypes.P6.K095AKTE.K095AKTEView.K095AKTERowView

			Sub New(ByVal container As K095AKTEView, ByVal innerRow As K095AKTEView.K095AKTETable.K095AKTERow)
				MyBase.New(container, innerRow)
			End Sub

		End Class 'K095AKTERowView

	End Class '--- K095AKTEView
End Namespace
