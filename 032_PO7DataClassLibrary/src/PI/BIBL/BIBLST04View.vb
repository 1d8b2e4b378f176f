' Typed BIBLST04 view, table, row and row view, layered on the BaseTypes classes, with every
' constructor forwarding to its base. Views come from the table's CreateView, which tests the
' runtime type of the parent row. Rows come from the table's NewRow and are wrapped into
' BIBLST04RowView objects by the view's NewRow. CreateChildTables hangs a single UDIDTable under
' each table, and the RowType properties report the same classes that the NewRow methods build.
Imports System.ComponentModel
Imports ObroFen
Namespace PI.BIBL

	Public Class BIBLST04View
		Inherits BaseTypes.PI.BIBL.BIBLST04View

		''' <summary>
		''' CreateView uses this table-only form when parentRow is Nothing.
		''' </summary>
		Public Sub New(ByVal mt As BIBLST04Table)
			MyBase.new(mt)
		End Sub


		Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLST04RowView, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLST04Table.BIBLST04Row, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property


		''' <summary>
		''' The cast fails with InvalidCastException for any inner row that is not a BIBLST04Row.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
			Return New BIBLST04RowView(Me, DirectCast(innerRow, BIBLST04Table.BIBLST04Row))
		End Function


		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(BIBLST04RowView)
			End Get
		End Property


		' Inner classes for typed data
		Public Class BIBLST04Table
			Inherits BaseTypes.PI.BIBL.BIBLST04View.BIBLST04Table

			Protected Sub New()
				MyBase.new()
			End Sub

			Public Sub New(ByVal parentTable As BIBLView.BIBLTable)

				MyBase.New(parentTable)
			End Sub

			''' <summary>
			''' Starts from the protected constructor, so no parent table is passed; the result of
			''' InitClone on that instance is returned.
			''' </summary>
			Public Overrides Function Clone() As Data.ModelTable
				Return InitClone(New BIBLST04Table())
			End Function


			Protected Overrides Sub CreateChildTables()
				Dim childTable As Data.ModelTable

				' The child table receives this table as its parent argument, and nothing else
				' here keeps a reference to it.
				childTable = New UDIDTable(Me)

			End Sub


			Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
				If parentRow Is Nothing Then
					Return New BIBLST04View(Me)
				Else
					' A parent from the BIBL level is tried before one of this level's own types,
					' so a BIBLView.BIBLTable.BIBLRow parent gives New BIBLST04View(row,
					' parentRelation).
					If TypeOf (parentRow) Is BIBLView.BIBLRowView Then
						Return New BIBLST04View(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
					Else
						If TypeOf (parentRow) Is BIBLView.BIBLTable.BIBLRow Then
							Return New BIBLST04View(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
						Else
							If TypeOf (parentRow) Is BIBLST04RowView Then
								Return New BIBLST04View(DirectCast(parentRow, BIBLST04RowView), parentRelation)
							Else
								If TypeOf (parentRow) Is BIBLST04Table.BIBLST04Row Then
									Return New BIBLST04View(DirectCast(parentRow, BIBLST04Table.BIBLST04Row), parentRelation)
								End If
							End If
						End If
					End If
				End If
				' Fallback for any other row type.
				return MyBase.CreateView( parentRelation, parentRow)
			End Function


			Public Overrides Function NewRow() As Data.ModelRowBase
				Return InitRow(New BIBLST04Row(Me))
			End Function


			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BIBLST04Row)
				End Get
			End Property


#Region " Row class "
			Public Class BIBLST04Row
				Inherits BaseTypes.PI.BIBL.BIBLST04View.biblST04Table.BIBLST04Row

				Public Sub New(ByVal table As BIBLST04Table)
					MyBase.New(table)
				End Sub


			End Class

#End Region

		End Class


#Region " RowView class "
		Public Class BIBLST04RowView
			Inherits baseTypes.PI.BIBL.BIBLST04View.BIBLST04RowView

			Public Sub New(ByVal container As BIBLST04View, ByVal innerRow As BIBLST04Table.BIBLST04Row)
				MyBase.New(container, innerRow)
			End Sub
		End Class
#End Region

	End Class

End Namespace
