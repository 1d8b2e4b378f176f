Namespace Data.Specialized

	Partial Public MustInherit Class ModelView

		''' <summary>
		''' Constructs a view of table; its columns come from CreateColumns, whatever populateColumns says.
		''' </summary>
		Protected Sub New(name As String, table As ModelTable, populateColumns As Boolean, rowState As DataViewRowState)
			MyBase.New(name, table, populateColumns:=populateColumns, rowStateFilter:=rowState)
		End Sub

		''' <summary>
		''' Constructs a detail view of the rows under parentRow by relation.
		''' </summary>
		Protected Sub New(name As String, parentRow As ModelRowBase, relation As ModelRelation, populateColumns As Boolean, rowState As DataViewRowState)
			MyBase.New(name, parentRow, relation, populateColumns, rowState)
		End Sub

		''' <summary>
		''' Makes the view's columns; runs in InitClass once the status view is known. By default the
		''' view shows every column of its table (a typed view makes its own).
		''' </summary>
		Protected Overridable Sub CreateColumns()
			If LogicalParent IsNot Nothing Then
				For Each column As Data.ModelColumn In LogicalParent.Columns
					Columns.Add(column.Encapsulate)
				Next
			End If
		End Sub

	End Class

End Namespace
