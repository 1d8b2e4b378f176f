' Reads and writes a column's value by converting through the root column of the row that a view
' row is based on. A read fetches the inner value from the root row and passes it through the
' column's Convert. A write passes the new value, together with the root row's current inner
' value, through ConvertBack and stores the result on the root row. Version choice and
' cross-container row lookup are the same as in the outer ModelViewStorage; only the conversion
' step is added.
Imports System.Runtime
Imports ObroFen.Data.Generic
Imports ObroFen.Utils.Exceptions.ModelPropertySetException

Namespace Data.Storage
	Partial Friend Class StorageManager
		Partial Public Class ModelViewStorage(Of TProperty)
			Inherits Storage

			Private Class ConverterStorage(Of TInnerProperty)
				Inherits ModelViewStorage(Of TProperty)

				Public Sub New(column As ModelColumn(Of TProperty, TInnerProperty))
					MyBase.New(column)
				End Sub

				Public Overloads Overrides Function [Get](rowView As ModelRowView) As TProperty
					Dim rowVersion = If((rowView.View.RowStateFilter And DataViewRowState.CurrentRows) <> 0, DataRowVersion.Current, DataRowVersion.Original)
					Dim basedOnRow = rowView.BasedOn
					Dim foreignKeyColumn = CType(_column.Root, ModelColumn(Of TInnerProperty))
					' When the root column lives in a different container from the based-on row,
					' GetRow follows the link to the matching row there. A Nothing result, or a
					' view row based on nothing, yields the column's DefaultValue without calling
					' Convert.
					If basedOnRow IsNot Nothing AndAlso foreignKeyColumn.Container IsNot basedOnRow.Container Then basedOnRow = basedOnRow.GetRow(foreignKeyColumn)
					Return If(basedOnRow Is Nothing, _column.DefaultValue, CType(_column.Convert(rowView, basedOnRow.Get(foreignKeyColumn, rowVersion)), TProperty))
				End Function


				Public Overloads Overrides Function [Get](rowView As ModelRowView, mulId As String) As TProperty
					Dim rowVersion = If((rowView.View.RowStateFilter And DataViewRowState.CurrentRows) <> 0, DataRowVersion.Current, DataRowVersion.Original)
					Dim basedOnRow = rowView.BasedOn
					Dim foreignKeyColumn = CType(_column.Root, ModelColumn(Of TInnerProperty))
					If basedOnRow IsNot Nothing AndAlso foreignKeyColumn.Container IsNot basedOnRow.Container Then basedOnRow = basedOnRow.GetRow(foreignKeyColumn)
					Return If(basedOnRow Is Nothing, _column.DefaultValue, CType(_column.Convert(rowView, basedOnRow.Get(foreignKeyColumn, mulId, rowVersion)), TProperty))
				End Function

				Public Overloads Overrides Sub [Set](rowView As ModelRowView, value As TProperty)
					If (rowView.View.RowStateFilter And DataViewRowState.CurrentRows) <> 0 Then
						Dim basedOnRow = rowView.BasedOn
						Dim foreignKeyColumn = CType(_column.Root, ModelColumn(Of TInnerProperty))
						If basedOnRow IsNot Nothing Then
							If foreignKeyColumn.Container IsNot basedOnRow.Container Then basedOnRow = basedOnRow.GetRow(foreignKeyColumn)
							' ConvertBack receives the root row's current inner value along with
							' the new value, so a converter can build the stored value from both.
							' Writes through views that show only original rows are skipped by the
							' filter check, and a missing related row drops the value.
							If basedOnRow IsNot Nothing Then basedOnRow.Set(foreignKeyColumn, CType(_column.ConvertBack(rowView, value, basedOnRow.Get(foreignKeyColumn)), TInnerProperty))
						End If
					End If
				End Sub

				Public Overloads Overrides Sub [Set](rowView As ModelRowView, mulId As String, value As TProperty)
					If (rowView.View.RowStateFilter And DataViewRowState.CurrentRows) <> 0 Then
						Dim basedOnRow = rowView.BasedOn
						Dim foreignKeyColumn = CType(_column.Root, ModelColumn(Of TInnerProperty))
						If basedOnRow IsNot Nothing Then
							If foreignKeyColumn.Container IsNot basedOnRow.Container Then basedOnRow = basedOnRow.GetRow(foreignKeyColumn)
							If basedOnRow IsNot Nothing Then basedOnRow.Set(foreignKeyColumn, mulId, CType(_column.ConvertBack(rowView, value, basedOnRow.Get(foreignKeyColumn, mulId)), TInnerProperty))
						End If
					End If
				End Sub
			End Class
		End Class
	End Class
End Namespace
