Namespace Collections.Generic

Partial Public MustInherit Class UniqueKeyValuePairCollection(Of TKey, TValue, TItem)

	''' <summary>
	''' The hash code of a Nothing key or value.
	''' </summary>
	Protected Const NullHashCode As Integer = 0

End Class

Partial Public MustInherit Class KeyedCollection(Of TKey, TValue)

	''' <summary>
	''' The key an item is kept under.
	''' </summary>
	Protected MustOverride Function GetKeyForItem(item As TValue) As TKey

	Partial Private Class KeyedCollectionImpl
		Private ReadOnly _getKeyForItem As Func(Of TValue, TKey)
	End Class

	Partial Private Class KeyedCollectionWithComparerImpl
		Private ReadOnly _comparer As IEqualityComparer(Of TKey)
	End Class

End Class

Partial Public Class UniqueValueDictionary(Of TKey, TValue)
	Private ReadOnly _keyComparer As IEqualityComparer(Of TKey)
	Private ReadOnly _valueComparer As IEqualityComparer(Of TValue)
End Class

End Namespace
