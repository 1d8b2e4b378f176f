' Typed BIBLST07 view, table, row and row view over the BaseTypes classes, each constructor
' forwarding to the base. The table is built with a BIBLTable parent and in turn parents
' BIBLST07ST01Table, which CreateChildTables builds with this table as its parent. CreateView
' chooses a view constructor from the runtime type of the parent row, NewRow creates rows bound to
' the table, and the view wraps inner rows as BIBLST07RowView objects.
Imports System.ComponentModel
Imports ObroFen
Namespace PI.BIBL

	Public Class BIBLST07View
		Inherits BaseTypes.PI.BIBL.BIBLST07View

		Public Sub New(ByVal mt As BIBLST07Table)
			MyBase.new(mt)
		End Sub


		Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLST07RowView, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLST07Table.BIBLST07Row, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property


		''' <summary>
		''' Pairs with RowType below; an inner row that is not a BIBLST07Row makes DirectCast throw
		''' InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
			Return New BIBLST07RowView(Me, DirectCast(innerRow, BIBLST07Table.BIBLST07Row))
		End Function


		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(BIBLST07RowView)
			End Get
		End Property


		' Inner classes for typed data
		Public Class BIBLST07Table
			Inherits BaseTypes.PI.BIBL.BIBLST07View.BIBLST07Table

			''' <summary>
			''' The form without a parent table, used by Clone before the instance goes to
			''' InitClone.
			''' </summary>
			Protected Sub New()
				MyBase.new()
			End Sub

			Public Sub New(ByVal parentTable As BIBLView.BIBLTable)

				MyBase.New(parentTable)
			End Sub

			Public Overrides Function Clone() As Data.ModelTable
				Return InitClone(New BIBLST07Table())
			End Function


			Protected Overrides Sub CreateChildTables()
				Dim childTable As Data.ModelTable

				' Passes Me, which matches the public BIBLST07ST01Table constructor that takes a
				' BIBLST07Table.
				childTable = New BIBLST07ST01View.BIBLST07ST01Table(Me)

			End Sub


			Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
				' With no parent row, the view gets only this table. Otherwise the BIBL parent
				' types are tried before this level's own, so a BIBLST07RowView parent yields New
				' BIBLST07View(rowView, parentRelation).
				If parentRow Is Nothing Then
					Return New BIBLST07View(Me)
				Else
					If TypeOf (parentRow) Is BIBLView.BIBLRowView Then
						Return New BIBLST07View(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
					Else
						If TypeOf (parentRow) Is BIBLView.BIBLTable.BIBLRow Then
							Return New BIBLST07View(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
						Else
							If TypeOf (parentRow) Is BIBLST07RowView Then
								Return New BIBLST07View(DirectCast(parentRow, BIBLST07RowView), parentRelation)
							Else
								If TypeOf (parentRow) Is BIBLST07Table.BIBLST07Row Then
									Return New BIBLST07View(DirectCast(parentRow, BIBLST07Table.BIBLST07Row), parentRelation)
								End If
							End If
						End If
					End If
				End If
				' Fallback for any parent row type not matched above.
				return MyBase.CreateView( parentRelation, parentRow)
			End Function


			Public Overrides Function NewRow() As Data.ModelRowBase
				' The row is bound to this table before InitRow receives it, and InitRow's result
				' is returned.
				Return InitRow(New BIBLST07Row(Me))
			End Function


			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BIBLST07Row)
				End Get
			End Property


#Region " Row class "
			Public Class BIBLST07Row
				Inherits BaseTypes.PI.BIBL.BIBLST07View.biblST07Table.BIBLST07Row

				Public Sub New(ByVal table As BIBLST07Table)
					MyBase.New(table)
				End Sub


			End Class

#End Region

		End Class


#Region " RowView class "
		Public Class BIBLST07RowView
			Inherits baseTypes.PI.BIBL.BIBLST07View.BIBLST07RowView

			Public Sub New(ByVal container As BIBLST07View, ByVal innerRow As BIBLST07Table.BIBLST07Row)
				MyBase.New(container, innerRow)
			End Sub
		End Class
#End Region

	End Class

End Namespace
