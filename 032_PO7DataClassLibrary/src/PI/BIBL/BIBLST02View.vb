' Typed wrappers over the BaseTypes BIBLST02 view, table, row and row view; each constructor just
' passes its arguments to the base. The table acts as the factory: CreateView picks a view
' constructor by the runtime type of the parent row, NewRow builds typed rows, and
' CreateChildTables adds two child tables beneath it. The view wraps each inner row in a
' BIBLST02RowView. Both RowType properties name the classes that their NewRow methods create.
Imports System.ComponentModel
Imports ObroFen
Namespace PI.BIBL

	Public Class BIBLST02View
		Inherits BaseTypes.PI.BIBL.BIBLST02View

		Public Sub New(ByVal mt As BIBLST02Table)
			MyBase.new(mt)
		End Sub


		Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		''' <summary>
		''' These two overloads take a BIBLST02 row or row view as the parent, for a view nested
		''' under a record of its own kind; the two overloads above take a parent from the BIBL
		''' level.
		''' </summary>
		Public Sub New(ByVal parentRow As BIBLST02RowView, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BIBLST02Table.BIBLST02Row, ByVal relation As Data.ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property


		''' <summary>
		''' DirectCast throws InvalidCastException unless innerRow is a BIBLST02Row, so only rows
		''' built by BIBLST02Table fit here.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
			Return New BIBLST02RowView(Me, DirectCast(innerRow, BIBLST02Table.BIBLST02Row))
		End Function


		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(BIBLST02RowView)
			End Get
		End Property


		' Inner classes for typed data
		Public Class BIBLST02Table
			Inherits BaseTypes.PI.BIBL.BIBLST02View.BIBLST02Table

			''' <summary>
			''' Used by Clone, so the copy starts without a parent table argument before it is
			''' handed to InitClone.
			''' </summary>
			Protected Sub New()
				MyBase.new()
			End Sub

			Public Sub New(ByVal parentTable As BIBLView.BIBLTable)

				MyBase.New(parentTable)
			End Sub

			Public Overrides Function Clone() As Data.ModelTable
				Return InitClone(New BIBLST02Table())
			End Function


			Protected Overrides Sub CreateChildTables()
				Dim childTable As Data.ModelTable

				childTable = New REFCONTEXTTable(Me)
				childTable = New REFIDTable(Me)

			End Sub


			Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
				' The order of checks decides the result: Nothing gives a view over the table
				' alone, then the BIBL parent types are tried, then this level's own types. A
				' BIBLView.BIBLRowView parent, for example, yields New BIBLST02View(rowView,
				' parentRelation).
				If parentRow Is Nothing Then
					Return New BIBLST02View(Me)
				Else
					If TypeOf (parentRow) Is BIBLView.BIBLRowView Then
						Return New BIBLST02View(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
					Else
						If TypeOf (parentRow) Is BIBLView.BIBLTable.BIBLRow Then
							Return New BIBLST02View(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
						Else
							If TypeOf (parentRow) Is BIBLST02RowView Then
								Return New BIBLST02View(DirectCast(parentRow, BIBLST02RowView), parentRelation)
							Else
								If TypeOf (parentRow) Is BIBLST02Table.BIBLST02Row Then
									Return New BIBLST02View(DirectCast(parentRow, BIBLST02Table.BIBLST02Row), parentRelation)
								End If
							End If
						End If
					End If
				End If
				' Reached only when parentRow matches none of the four types checked above.
				return MyBase.CreateView( parentRelation, parentRow)
			End Function


			Public Overrides Function NewRow() As Data.ModelRowBase
				Return InitRow(New BIBLST02Row(Me))
			End Function


			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BIBLST02Row)
				End Get
			End Property


#Region " Row class "
			Public Class BIBLST02Row
				Inherits BaseTypes.PI.BIBL.BIBLST02View.BIBLST02Table.BIBLST02Row

				Public Sub New(ByVal table As BIBLST02Table)
					MyBase.New(table)
				End Sub


			End Class

#End Region

		End Class


#Region " RowView class "
		Public Class BIBLST02RowView
			Inherits baseTypes.PI.BIBL.BIBLST02View.BIBLST02RowView

			Public Sub New(ByVal container As BIBLST02View, ByVal innerRow As BIBLST02Table.BIBLST02Row)
				MyBase.New(container, innerRow)
			End Sub
		End Class
#End Region

	End Class

End Namespace
