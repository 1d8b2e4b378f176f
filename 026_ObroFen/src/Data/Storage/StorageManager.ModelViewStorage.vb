' Serves a column's values without storing any. Each read or write is redirected to the root
' column on the row that a view row is based on, following into another container when the root
' column lives there. CreateStorage picks this class or its converting subclass depending on
' whether the column has a converter. The index-based Storage members turn a storage index into a
' view row through the column's container and then call the row-based Get and Set. The
' array-management members (copy, move, reset, resize) do nothing, since there is no array to
' manage.
Imports ObroFen.Data.Generic
Imports ObroFen.Utils.Exceptions.ModelPropertySetException

Namespace Data.Storage
	Partial Friend Class StorageManager
		Partial Public Class ModelViewStorage(Of TProperty)
			Inherits Storage


			Private Sub New(column As ModelColumn(Of TProperty))
				_column = column
			End Sub

			Public Shared Function CreateStorage(Of TInnerProperty)(column As ModelColumn(Of TProperty, TInnerProperty)) As ModelViewStorage(Of TProperty)
				If column Is Nothing Then Throw New ArgumentNullException(NameOf(column))
				' A column without a Converter reads and writes the root value directly. A column
				' with one gets ConverterStorage, which passes values through Convert and
				' ConvertBack.
				If column.Converter Is Nothing Then
					Return New ModelViewStorage(Of TProperty)(column)
				Else
					Return New ConverterStorage(Of TInnerProperty)(column)
				End If
			End Function

			Public NotOverridable Overrides Sub Copy(sourceIndex As Integer, destinationIndex As Integer)
			End Sub

			Public NotOverridable Overrides ReadOnly Property Capacity() As Integer
				Get
					' Reports the capacity of the root column's storage. When that storage is this
					' instance, 0 is returned, because asking it for its Capacity would call this
					' property again without end.
					Dim rootStorage = _column.Root._columnStorage
					Return If(rootStorage Is Me, 0, rootStorage.Capacity)
				End Get
			End Property

			Public Overridable Function [Get](rowView As ModelRowView) As TProperty
				' DataViewRowState.CurrentRows combines the Added, Unchanged and ModifiedCurrent
				' flags. A view filtering on any of them reads the Current version; any other
				' filter, such as Deleted or ModifiedOriginal alone, reads Original.
				Dim rowVersion = If((rowView.View.RowStateFilter And DataViewRowState.CurrentRows) <> 0, DataRowVersion.Current, DataRowVersion.Original)
				Dim basedOnRow As ModelRowBase = rowView.BasedOn
				Dim foreignKeyColumn = CType(_column.Root, ModelColumn(Of TProperty))
				' When the based-on row and the root column belong to different containers,
				' GetRow(foreignKeyColumn) finds the related row in the root's container. If that
				' returns Nothing, or the view row is based on nothing, the column's DefaultValue
				' is returned.
				If basedOnRow IsNot Nothing AndAlso foreignKeyColumn.Container IsNot basedOnRow.Container Then basedOnRow = basedOnRow.GetRow(foreignKeyColumn)
				Return If(basedOnRow Is Nothing, _column.DefaultValue, basedOnRow.Get(foreignKeyColumn, rowVersion))
			End Function

			Public Overridable Function [Get](rowView As ModelRowView, mulId As String) As TProperty
				Dim rowVersion = If((rowView.View.RowStateFilter And DataViewRowState.CurrentRows) <> 0, DataRowVersion.Current, DataRowVersion.Original)
				Dim basedOnRow = rowView.BasedOn
				Dim foreignKeyColumn = CType(_column.Root, ModelColumn(Of TProperty))
				If basedOnRow IsNot Nothing AndAlso foreignKeyColumn.Container IsNot basedOnRow.Container Then basedOnRow = basedOnRow.GetRow(foreignKeyColumn)
				Return If(basedOnRow Is Nothing, _column.DefaultValue, basedOnRow.Get(foreignKeyColumn, mulId, rowVersion))
			End Function

			Public NotOverridable Overrides Function GetValueAsObject(index As Integer) As Object
				' The storage index is turned into a view row by the column's container before the
				' row-based Get runs.
				Return [Get](_column.Container.GetRow(index))
			End Function

			Public Overloads Function GetValueAsObject(rowView As ModelRowView) As Object
				Return [Get](rowView)
			End Function

			Public NotOverridable Overrides Function GetValueAsObject(index As Integer, mulId As String) As Object
				Return [Get](_column.Container.GetRow(index), mulId)
			End Function

			Public Overloads Function GetValueAsObject(rowView As ModelRowView, mulId As String) As Object
				Return [Get](rowView, mulId)
			End Function

			Public NotOverridable Overrides Sub Move(sourceIndex As Integer, destinationIndex As Integer)
			End Sub

			Public NotOverridable Overrides Sub Reset(index As Integer)
			End Sub

			Public NotOverridable Overrides Sub Resize(capacity As Integer, preserveItems As Boolean)
			End Sub

			Public Overridable Sub [Set](rowView As ModelRowView, value As TProperty)
				' Writes happen only for views that show current rows. Through an original-version
				' view the value is discarded without notice, and a missing based-on row or
				' related row also drops it.
				If (rowView.View.RowStateFilter And DataViewRowState.CurrentRows) <> 0 Then
					Dim basedOnRow = rowView.BasedOn
					Dim foreignKeyColumn = CType(_column.Root, ModelColumn(Of TProperty))
					If basedOnRow IsNot Nothing Then
						If foreignKeyColumn.Container IsNot basedOnRow.Container Then basedOnRow = basedOnRow.GetRow(foreignKeyColumn)
						If basedOnRow IsNot Nothing Then basedOnRow.Set(foreignKeyColumn, value)
					End If
				End If
			End Sub

			Public Overridable Sub [Set](rowView As ModelRowView, mulId As String, value As TProperty)
				If (rowView.View.RowStateFilter And DataViewRowState.CurrentRows) <> 0 Then
					Dim basedOnRow = rowView.BasedOn
					Dim foreignKeyColumn = CType(_column.Root, ModelColumn(Of TProperty))
					If basedOnRow IsNot Nothing Then
						If foreignKeyColumn.Container IsNot basedOnRow.Container Then basedOnRow = basedOnRow.GetRow(foreignKeyColumn)
						If basedOnRow IsNot Nothing Then basedOnRow.Set(foreignKeyColumn, mulId, value)
					End If
				End If
			End Sub

			Public NotOverridable Overrides Sub SetValueAsObject(index As Integer, value As Object)
				' Cast failures, and any exception from the row lookup or the write, are
				' swallowed.
				Try
					[Set](_column.Container.GetRow(index), CType((value), TProperty))
				Catch
				End Try
			End Sub

			Public NotOverridable Overrides Sub SetValueAsObject(index As Integer, mulId As String, value As Object)
				Try
					[Set](_column.Container.GetRow(index), mulId, CType((value), TProperty))
				Catch
				End Try
			End Sub

			Public NotOverridable Overrides Sub StreamIn(index As Integer, value As Object)
				Try
					[Set](_column.Container.GetRow(index), CType((value), TProperty))
				Catch
				End Try
			End Sub

			Public NotOverridable Overrides Function StreamOut(index As Integer) As Object
				Return [Get](_column.Container.GetRow(index))
			End Function

			''' <summary>
			''' Returns False when any step throws; value is then left as it was passed in.
			''' </summary>
			Public NotOverridable Overrides Function TryGetValueAsObject(index As Integer, ByRef value As Object) As Boolean
				Try
					value = [Get](_column.Container.GetRow(index))
					Return True
				Catch
					Return False
				End Try
			End Function

			Public NotOverridable Overrides Function TryGetValueAsObject(index As Integer, mulId As String, ByRef value As Object) As Boolean
				Try
					value = [Get](_column.Container.GetRow(index), mulId)
					Return True
				Catch
					Return False
				End Try
			End Function

			Public NotOverridable Overrides Function TrySetValueAsObject(index As Integer, value As Object) As Boolean
				Try
					[Set](_column.Container.GetRow(index), CType((value), TProperty))
					Return True
				Catch
					Return False
				End Try
			End Function

			Public NotOverridable Overrides Function TrySetValueAsObject(index As Integer, mulId As String, value As Object) As Boolean
				Try
					[Set](_column.Container.GetRow(index), mulId, CType((value), TProperty))
					Return True
				Catch
					Return False
				End Try
			End Function


			''' <summary>
			''' Shared instance whose _column is Nothing.
			''' </summary>
			Friend Shared ReadOnly _emptyStorage As New ModelViewStorage(Of TProperty)(Nothing)
			Private ReadOnly _column As ModelColumn(Of TProperty)

		End Class
	End Class

End Namespace
