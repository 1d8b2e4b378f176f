' Wraps a LISTINGTable in a model view, either over the whole table or over the rows related to
' one parent row. The view's name joins the table names with underscores. Each table column gets a
' view column prefixed with the table name, and rows are wrapped as LISTINGRowView.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.Runtime

Partial Public Class LISTINGView
	Inherits ObroFen.Data.Specialized.ModelView

	Private _pKeyColumn As ModelColumn(Of String, String)

	Public Sub New( _
	  document As ListDocument _
	)
		Me.New(New LISTINGTable(document))
	End Sub

	Public Sub New( _
	  dt As LISTINGTable _
	)
		' A child table ITEM in container LISTING gives the view name "LISTING_ITEM". A table
		' without a container keeps its own name.
		MyBase.New(If(dt.ParentContainer Is Nothing, dt.Name, dt.ParentContainer.Name & "_" & dt.Name), dt)
	End Sub

	Public Sub New( _
	  parentRow As LISTINGRowView, _
	  relation As ModelRelation _
	)
		MyBase.New(parentRow.View.Table.Name & "_" & relation.ChildTable.Name, parentRow, relation)
	End Sub

	Public Sub New( _
	  parentRow As LISTINGTable.LISTINGRow, _
	  relation As ModelRelation _
	)
		MyBase.New(parentRow.Table.Name & "_" & relation.ChildTable.Name, parentRow, relation)
	End Sub

	Protected Overrides Sub CreateColumns()
		For Each col As ModelColumn In Table.Columns
			' The factory picks the column type from the property type. Column ID of table LISTING
			' becomes "LISTING_ID".
			Columns.Add(GenericFactory.Factory(col.PropertyType).CreateColumn(Table.Name & "_" & col.Name, col, Nothing, Nothing))
		Next col
	End Sub


	Public ReadOnly Property PKeyColumn As ModelColumn(Of String, String)
		Get
			Return _pKeyColumn
		End Get
	End Property


	Public ReadOnly Property Document As ListDocument
		Get
			' TryCast returns Nothing when the document is not a ListDocument, whereas
			' LISTINGTable.Document throws in that case.
			Return TryCast(MyBase.Document, ListDocument)
		End Get
	End Property


	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		' DirectCast throws if the inner row is not a LISTINGRow.
		Return InitRow(New LISTINGRowView(Me, DirectCast(innerRow, LISTINGTable.LISTINGRow)))
	End Function

  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(LISTINGRowView)
    End Get
  End Property


End Class

End Namespace
