Imports ObroFen.Interfaces

Namespace Data

	' The members every column kind (ModelColumn(Of T), ModelExpression) gives.
	Partial Public MustInherit Class ModelColumn

		Public MustOverride Function Copy() As ModelColumn
		Friend MustOverride Function IsEmpty(ByVal storageIndex As Integer) As Boolean
		Public MustOverride Function Convert(ByVal serviceProvider As IServiceProvider, ByVal value As Object) As Object
		Public MustOverride Function ConvertBack(ByVal serviceProvider As IServiceProvider, ByVal value As Object, ByVal currentValue As Object) As Object
		Public MustOverride ReadOnly Property Converter As IValueConverter
		Protected MustOverride ReadOnly Property DefaultCore As Object
		Public MustOverride Function Encapsulate() As ModelColumn
		Public MustOverride Function Encapsulate(Of TOuterProperty)(ByVal name As String, ByVal converter As IValueConverter, ByVal defaultValue As TOuterProperty) As ModelColumn
		Public MustOverride Function Encapsulate(Of TOuterProperty)(ByVal name As String, ByVal displayName As String, ByVal converter As IValueConverter, ByVal defaultValue As TOuterProperty) As ModelColumn
		Protected MustOverride Sub InitStorage()
		Public MustOverride ReadOnly Property PropertyType As System.Type
		Public MustOverride Function ToPropertyDescriptor() As System.ComponentModel.PropertyDescriptor

	End Class

	Partial Public MustInherit Class ModelExpression

		Protected MustOverride Function EvaluateAsObjectCore(ByVal row As ModelRow, ByVal storeResult As Boolean) As Object

		''' <summary>
		''' A copy of this expression; addRef counts the copy as referenced once.
		''' </summary>
		Public MustOverride Overloads Function Copy(ByVal addRef As Boolean) As ModelExpression

		Private Function IModelExpression_EvaluateAsObject(row As ModelRow, storeResult As Boolean) As Object Implements IModelExpression.EvaluateAsObject
			Return EvaluateAsObject(row, storeResult)
		End Function

	End Class


	Partial Public MustInherit Class ModelRowContainerBase
		Partial Public MustInherit Class ModelRowContainerBaseService

			''' <summary>
			''' True where a PropertyChanged handler observes column of this item (PropertyChangedHandlerDefined).
			''' </summary>
			Default Protected Friend ReadOnly Property IsObserved(column As ModelColumn) As Boolean
				Get
					Return PropertyChangedHandlerDefined(column)
				End Get
			End Property

			Protected Friend MustOverride Function GetLogicalRemovedTrieIndex(ensureIndex As Boolean) As Integer Implements IExtendedPropertiesContainer.GetLogicalRemovedTrieIndex
			Protected Friend MustOverride Function GetPropertiesTrieIndex(ensureIndex As Boolean) As Integer Implements IExtendedPropertiesContainer.GetPropertiesTrieIndex

		End Class
	End Class

End Namespace

Namespace Data.Generic

	Partial Public MustInherit Class ModelExpression(Of TProperty)

		''' <summary>
		''' The value of the expression for row; storeResult keeps it in the expression's storage.
		''' </summary>
		Protected MustOverride Function Evaluate(ByVal row As ModelRow, ByVal storeResult As Boolean) As TProperty

		Private Function IModelExpression_Evaluate(row As ModelRow, storeResult As Boolean) As TProperty Implements Interfaces.Generic.IModelExpression(Of TProperty).Evaluate
			Return Evaluate(row, storeResult)
		End Function

	End Class

End Namespace
