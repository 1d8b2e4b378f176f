' Gives the K090AKTE table a GUI-ready view. The document-based constructor creates a
' K090AKTETable, and that table creates K090AKTERow objects and builds its two user-data child
' tables. The view's NewRow wraps each inner row in a K090AKTERowView. Both RowType properties
' report exactly the types their NewRow methods construct, so changing one without the other
' breaks that match.
Imports ObroFen

Namespace P6.K090AKTE

	Public Class K090AKTEView
		Inherits PO7DataClassLibrary.BaseTypes.P6.K090AKTE.K090AKTEView

		Sub New(ByVal document As K090AKTEDocument)
			' Delegates to the table constructor, giving every document-based view a new table of
			' its own.
			Me.New(New K090AKTETable(document))
		End Sub

		Sub New(ByVal mt As K090AKTETable)
			MyBase.New(mt)
		End Sub

		Sub New(ByVal parentRow As K090AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Sub New(ByVal parentRow As K090AKTETable.K090AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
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
			' Only a K090AKTERow is accepted here: CType raises InvalidCastException for other row
			' types, while Nothing passes through as Nothing.
			Return New K090AKTERowView(Me, CType(innerRow, K090AKTEView.K090AKTETable.K090AKTERow))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(K090AKTERowView)
			End Get
		End Property


		Public Class K090AKTETable
			Inherits PO7DataClassLibrary.BaseTypes.P6.K090AKTE.K090AKTEView.K090AKTETable

			''' <summary>
			''' Lets Clone obtain an instance without a document. InitClone then fills that empty
			''' table and returns the result.
			''' </summary>
			Protected Sub New()
			End Sub

			Sub New(ByVal document As K090AKTEDocument)
				MyBase.New(document)
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New K090AKTEView.K090AKTETable())
			End Function

			Protected Overrides Sub CreateChildTables()
				' Both child tables receive Me, so this table is passed as their parent.
				Dim reportTableUSERDATAENIDB As K090AKTEView.USERDATAENIDBERTable = New K090AKTEView.USERDATAENIDBERTable(Me)
				Dim reportTableUSERDATZUIDB As K090AKTEView.USERDATZUIDBERTable = New K090AKTEView.USERDATZUIDBERTable(Me)

			End Sub


#Region "CreateView"
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				' parentRelation and parentRow are not consulted; the result is always a new
				' top-level view over this same table.
				Return New K090AKTEView(Me)
			End Function
#End Region

#Region "NewRow"
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New K090AKTERow(Me))
			End Function
#End Region

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(K090AKTERow)
				End Get
			End Property

			Public Class K090AKTERow
				Inherits PO7DataClassLibrary.BaseTypes.P6.K090AKTE.K090AKTEView.K090AKTETable.K090AKTERow

				Sub New(ByVal table As K090AKTEView.K090AKTETable)
					MyBase.New(table)
				End Sub

			End Class ' K090AKTERow

		End Class ' K090AKTETable


		Public Class K090AKTERowView
			Inherits PO7DataClassLibrary.BaseTypes.P6.K090AKTE.K090AKTEView.K090AKTERowView

			Sub New(ByVal container As K090AKTEView, ByVal innerRow As K090AKTEView.K090AKTETable.K090AKTERow)
				MyBase.New(container, innerRow)
			End Sub

		End Class 'K090AKTERowView

	End Class '--- K090AKTEView
End Namespace
