' Typed BIBLST06 classes built on BaseTypes: a view, its table, the row and the row view, each
' constructor delegating to the base. The table is where views and rows are made. CreateView
' dispatches on the runtime type of the parent row, NewRow binds a fresh row to the table, and
' CreateChildTables builds SIGNTYPETable and SIGNKINDTable beneath it. The view wraps every inner
' row it receives in a BIBLST06RowView.
Imports System.ComponentModel
Imports ObroFen
Namespace PI.BIBL

	Public Class BIBLST06View
		Inherits BaseTypes.PI.BIBL.BIBLST06View

		''' <summary>
		''' Table-only constructor, chosen by CreateView when there is no parent row.
		''' </summary>
		Public Sub New(ByVal mt As BIBLST06Table)
			MyBase.new(mt)
		End Sub


		Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLST06RowView, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLST06Table.BIBLST06Row, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property


		''' <summary>
		''' Wraps a typed row for the view; passing a row of another type makes DirectCast throw
		''' InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
			Return New BIBLST06RowView(Me, DirectCast(innerRow, BIBLST06Table.BIBLST06Row))
		End Function


		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(BIBLST06RowView)
			End Get
		End Property


		' Inner classes for typed data
		Public Class BIBLST06Table
			Inherits BaseTypes.PI.BIBL.BIBLST06View.BIBLST06Table

			''' <summary>
			''' Protected, so only this class and its subclasses can make an instance without a
			''' parent table, as Clone does.
			''' </summary>
			Protected Sub New()
				MyBase.new()
			End Sub

			Public Sub New(ByVal parentTable As BIBLView.BIBLTable)

				MyBase.New(parentTable)
			End Sub

			Public Overrides Function Clone() As Data.ModelTable
				Return InitClone(New BIBLST06Table())
			End Function


			Protected Overrides Sub CreateChildTables()
				Dim childTable As Data.ModelTable

				' Both are constructed with Me as the parent argument, and neither is stored here.
				childTable = New SIGNTYPETable(Me)
				childTable = New SIGNKINDTable(Me)

			End Sub


			Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
				If parentRow Is Nothing Then
					Return New BIBLST06View(Me)
				Else
					' Tests go from the BIBL parent types to this level's own types, and each
					' match returns a view built with that typed row and parentRelation. For
					' example, a BIBLST06RowView parent yields New BIBLST06View(rowView,
					' parentRelation).
					If TypeOf (parentRow) Is BIBLView.BIBLRowView Then
						Return New BIBLST06View(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
					Else
						If TypeOf (parentRow) Is BIBLView.BIBLTable.BIBLRow Then
							Return New BIBLST06View(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
						Else
							If TypeOf (parentRow) Is BIBLST06RowView Then
								Return New BIBLST06View(DirectCast(parentRow, BIBLST06RowView), parentRelation)
							Else
								If TypeOf (parentRow) Is BIBLST06Table.BIBLST06Row Then
									Return New BIBLST06View(DirectCast(parentRow, BIBLST06Table.BIBLST06Row), parentRelation)
								End If
							End If
						End If
					End If
				End If
				return MyBase.CreateView( parentRelation, parentRow)
			End Function


			Public Overrides Function NewRow() As Data.ModelRowBase
				' InitRow receives the row already bound to this table, and its result is
				' returned.
				Return InitRow(New BIBLST06Row(Me))
			End Function


			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BIBLST06Row)
				End Get
			End Property


#Region " Row class "
			Public Class BIBLST06Row
				Inherits BaseTypes.PI.BIBL.BIBLST06View.BIBLST06Table.BIBLST06Row

				Public Sub New(ByVal table As BIBLST06Table)
					MyBase.New(table)
				End Sub


			End Class

#End Region

		End Class


#Region " RowView class "
		Public Class BIBLST06RowView
			Inherits baseTypes.PI.BIBL.BIBLST06View.BIBLST06RowView

			Public Sub New(ByVal container As BIBLST06View, ByVal innerRow As BIBLST06Table.BIBLST06Row)
				MyBase.New(container, innerRow)
			End Sub
		End Class
#End Region

	End Class

End Namespace
