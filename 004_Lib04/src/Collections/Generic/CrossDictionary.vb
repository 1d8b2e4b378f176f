' Supplies the dictionary's key list, a mapped list in which each key is also its own lookup key.
Namespace Collections.Generic

#Region " class CrossDictionary(Of TKey, TValue) "

   Partial Public Class CrossDictionary(Of TKey, TValue)
      Implements IDictionary(Of TKey, TValue)

      Public Class KeyList
         Inherits MappedList(Of TKey, TKey)

         Protected Overrides Function GetKey(ByVal value As TKey) As TKey
            Return value
         End Function
      End Class

   End Class

#End Region

End Namespace
