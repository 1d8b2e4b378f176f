' Typed BIBLST07ST01 view, table, row and row view on top of BaseTypes, one level below BIBLST07.
' The table's public constructor takes a BIBLST07Table, and BIBLST07Table builds this table in its
' CreateChildTables. CreateView picks a view constructor from the runtime type of the parent row,
' NewRow creates rows bound to the table, and the view wraps each inner row as a
' BIBLST07ST01RowView. One DOCIDTable is created beneath every table.
Imports System.ComponentModel
Imports ObroFen
Namespace PI.BIBL

	Public Class BIBLST07ST01View
		Inherits BaseTypes.PI.BIBL.BIBLST07ST01View

		Public Sub New(ByVal mt As BIBLST07ST01Table)
			MyBase.new(mt)
		End Sub


		''' <summary>
		''' Unlike the views directly under BIBL, the parent-level overloads here take a BIBLST07
		''' row view or row rather than a BIBL one.
		''' </summary>
		Public Sub New(ByVal parentRow As BIBLST07View.BIBLST07RowView, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLST07View.BIBLST07Table.BIBLST07Row, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLST07ST01RowView, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLST07ST01Table.BIBLST07ST01Row, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property


		Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
			' DirectCast accepts only a BIBLST07ST01Row; anything else throws
			' InvalidCastException.
			Return New BIBLST07ST01RowView(Me, DirectCast(innerRow, BIBLST07ST01Table.BIBLST07ST01Row))
		End Function


		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(BIBLST07ST01RowView)
			End Get
		End Property


		' Inner classes for typed data
		Public Class BIBLST07ST01Table
			Inherits BaseTypes.PI.BIBL.BIBLST07ST01View.BIBLST07ST01Table

			Protected Sub New()
				MyBase.new()
			End Sub

			''' <summary>
			''' Called from BIBLST07Table.CreateChildTables with that table as parentTable.
			''' </summary>
			Public Sub New(ByVal parentTable As BIBLST07View.BIBLST07Table)

				MyBase.New(parentTable)
			End Sub

			Public Overrides Function Clone() As Data.ModelTable
				' Uses the protected constructor, which takes no parent table, and returns
				' InitClone's result on it.
				Return InitClone(New BIBLST07ST01Table())
			End Function


			Protected Overrides Sub CreateChildTables()
				Dim childTable As Data.ModelTable

				childTable = New DOCIDTable(Me)

			End Sub


			Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
				If parentRow Is Nothing Then
					' When parentRow is Nothing, the view gets only this table, and parentRelation
					' is not used.
					Return New BIBLST07ST01View(Me)
				Else
					' A BIBLST07 parent is tried first, then a row of this same type. For example,
					' a BIBLST07View.BIBLST07Table.BIBLST07Row parent gives New
					' BIBLST07ST01View(row, parentRelation).
					If TypeOf (parentRow) Is BIBLST07View.BIBLST07RowView Then
						Return New BIBLST07ST01View(DirectCast(parentRow, BIBLST07View.BIBLST07RowView), parentRelation)
					Else
						If TypeOf (parentRow) Is BIBLST07View.BIBLST07Table.BIBLST07Row Then
							Return New BIBLST07ST01View(DirectCast(parentRow, BIBLST07View.BIBLST07Table.BIBLST07Row), parentRelation)
						Else
							If TypeOf (parentRow) Is BIBLST07ST01RowView Then
								Return New BIBLST07ST01View(DirectCast(parentRow, BIBLST07ST01RowView), parentRelation)
							Else
								If TypeOf (parentRow) Is BIBLST07ST01Table.BIBLST07ST01Row Then
									Return New BIBLST07ST01View(DirectCast(parentRow, BIBLST07ST01Table.BIBLST07ST01Row), parentRelation)
								End If
							End If
						End If
					End If
				End If
				' Only rows of none of the four types reach the base CreateView.
				return MyBase.CreateView( parentRelation, parentRow)
			End Function


			Public Overrides Function NewRow() As Data.ModelRowBase
				Return InitRow(New BIBLST07ST01Row(Me))
			End Function


			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BIBLST07ST01Row)
				End Get
			End Property


#Region " Row class "
			Public Class BIBLST07ST01Row
				Inherits BaseTypes.PI.BIBL.BIBLST07ST01View.BIBLST07ST01Table.BIBLST07ST01Row

				Public Sub New(ByVal table As BIBLST07ST01Table)
					MyBase.New(table)
				End Sub


			End Class

#End Region

		End Class


#Region " RowView class "
		Public Class BIBLST07ST01RowView
			Inherits baseTypes.PI.BIBL.BIBLST07ST01View.BIBLST07ST01RowView

			Public Sub New(ByVal container As BIBLST07ST01View, ByVal innerRow As BIBLST07ST01Table.BIBLST07ST01Row)
				MyBase.New(container, innerRow)
			End Sub
		End Class
#End Region

	End Class

End Namespace
