' Typed BIBLST05 view, table, row and row view over the BaseTypes classes; all constructors pass
' their arguments straight to the base. The table creates views through CreateView, which matches
' the parent row against four types, and it creates rows through NewRow. The view turns each inner
' row into a BIBLST05RowView. Two child tables, ADRSFUNCTIONTable and ADRSIDTable, are built under
' every table in CreateChildTables.
Imports System.ComponentModel
Imports ObroFen
Namespace PI.BIBL

	Public Class BIBLST05View
		Inherits BaseTypes.PI.BIBL.BIBLST05View

		Public Sub New(ByVal mt As BIBLST05Table)
			MyBase.new(mt)
		End Sub


		Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		''' <summary>
		''' The parent here is a BIBLST05 row view or row, for a view nested under a record of the
		''' same kind; the overloads above take a BIBL parent.
		''' </summary>
		Public Sub New(ByVal parentRow As BIBLST05RowView, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLST05Table.BIBLST05Row, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property


		''' <summary>
		''' Must stay in step with RowType below, because this builds a BIBLST05RowView; the cast
		''' throws InvalidCastException for any other inner row.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
			Return New BIBLST05RowView(Me, DirectCast(innerRow, BIBLST05Table.BIBLST05Row))
		End Function


		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(BIBLST05RowView)
			End Get
		End Property


		' Inner classes for typed data
		Public Class BIBLST05Table
			Inherits BaseTypes.PI.BIBL.BIBLST05View.BIBLST05Table

			Protected Sub New()
				MyBase.new()
			End Sub

			Public Sub New(ByVal parentTable As BIBLView.BIBLTable)

				MyBase.New(parentTable)
			End Sub

			''' <summary>
			''' The clone is created through the protected constructor with no parent table, and
			''' InitClone's result on it is returned.
			''' </summary>
			Public Overrides Function Clone() As Data.ModelTable
				Return InitClone(New BIBLST05Table())
			End Function


			Protected Overrides Sub CreateChildTables()
				Dim childTable As Data.ModelTable

				' Both child tables get this table as their parent argument, in this order.
				childTable = New ADRSFUNCTIONTable(Me)
				childTable = New ADRSIDTable(Me)

			End Sub


			Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
				' When parentRow is Nothing, parentRelation is not used and only the table is
				' passed to the view.
				If parentRow Is Nothing Then
					Return New BIBLST05View(Me)
				Else
					If TypeOf (parentRow) Is BIBLView.BIBLRowView Then
						Return New BIBLST05View(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
					Else
						If TypeOf (parentRow) Is BIBLView.BIBLTable.BIBLRow Then
							Return New BIBLST05View(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
						Else
							If TypeOf (parentRow) Is BIBLST05RowView Then
								Return New BIBLST05View(DirectCast(parentRow, BIBLST05RowView), parentRelation)
							Else
								If TypeOf (parentRow) Is BIBLST05Table.BIBLST05Row Then
									Return New BIBLST05View(DirectCast(parentRow, BIBLST05Table.BIBLST05Row), parentRelation)
								End If
							End If
						End If
					End If
				End If
				' Row types outside the four checked above fall through to the base
				' implementation.
				return MyBase.CreateView( parentRelation, parentRow)
			End Function


			Public Overrides Function NewRow() As Data.ModelRowBase
				Return InitRow(New BIBLST05Row(Me))
			End Function


			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BIBLST05Row)
				End Get
			End Property


#Region " Row class "
			Public Class BIBLST05Row
				Inherits BaseTypes.PI.BIBL.BIBLST05View.BIBLST05Table.BIBLST05Row

				Public Sub New(ByVal table As BIBLST05Table)
					MyBase.New(table)
				End Sub


			End Class

#End Region

		End Class


#Region " RowView class "
		Public Class BIBLST05RowView
			Inherits baseTypes.PI.BIBL.BIBLST05View.BIBLST05RowView

			Public Sub New(ByVal container As BIBLST05View, ByVal innerRow As BIBLST05Table.BIBLST05Row)
				MyBase.New(container, innerRow)
			End Sub
		End Class
#End Region

	End Class

End Namespace
