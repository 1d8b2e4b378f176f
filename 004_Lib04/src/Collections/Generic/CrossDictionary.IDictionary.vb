Namespace Collections.Generic

   Partial Public Class CrossDictionary(Of TKey, TValue)

      ''' <summary>
      ''' Keys and values are kept in two parallel lists: the key list maps each key to its
      ''' position, the value at the same position belongs to it.
      ''' </summary>
      Private _keys As New KeyList()
      Private _values As New System.Collections.Generic.List(Of TValue)

      Private Function IndexOfKey(ByVal key As TKey) As Integer
         If key Is Nothing OrElse Not _keys.ContainsKey(key) Then Return -1
         Return CType(_keys, List(Of TKey)).IndexOf(key)
      End Function

      Default Public Property Item(ByVal key As TKey) As TValue Implements IDictionary(Of TKey, TValue).Item
         Get
            Dim index As Integer = IndexOfKey(key)
            If index < 0 Then Throw New KeyNotFoundException()
            Return _values(index)
         End Get
         Set(ByVal value As TValue)
            Dim index As Integer = IndexOfKey(key)
            If index < 0 Then
               Add(key, value)
            Else
               _values(index) = value
            End If
         End Set
      End Property

      Public ReadOnly Property Keys As ICollection(Of TKey) Implements IDictionary(Of TKey, TValue).Keys
         Get
            Return _keys
         End Get
      End Property

      Public ReadOnly Property Values As ICollection(Of TValue) Implements IDictionary(Of TKey, TValue).Values
         Get
            Return _values.AsReadOnly()
         End Get
      End Property

      Public ReadOnly Property Count As Integer Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Count
         Get
            Return _values.Count
         End Get
      End Property

      Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of KeyValuePair(Of TKey, TValue)).IsReadOnly
         Get
            Return False
         End Get
      End Property

      Public Function ContainsKey(ByVal key As TKey) As Boolean Implements IDictionary(Of TKey, TValue).ContainsKey
         Return _keys.ContainsKey(key)
      End Function

      Public Sub Add(ByVal key As TKey, ByVal value As TValue) Implements IDictionary(Of TKey, TValue).Add
         If key Is Nothing Then Throw New ArgumentNullException(NameOf(key))
         If _keys.ContainsKey(key) Then Throw New ArgumentException("An item with the same key has already been added.", NameOf(key))
         _keys.Add(key)
         _values.Add(value)
      End Sub

      Public Function Remove(ByVal key As TKey) As Boolean Implements IDictionary(Of TKey, TValue).Remove
         Dim index As Integer = IndexOfKey(key)
         If index < 0 Then Return False
         _keys.RemoveAt(index)
         _values.RemoveAt(index)
         Return True
      End Function

      Public Function TryGetValue(ByVal key As TKey, ByRef value As TValue) As Boolean Implements IDictionary(Of TKey, TValue).TryGetValue
         Dim index As Integer = IndexOfKey(key)
         If index < 0 Then
            value = Nothing
            Return False
         End If
         value = _values(index)
         Return True
      End Function

      Private Sub AddPair(ByVal item As KeyValuePair(Of TKey, TValue)) Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Add
         Add(item.Key, item.Value)
      End Sub

      Public Sub Clear() Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Clear
         _keys.Clear()
         _values.Clear()
      End Sub

      Private Function ContainsPair(ByVal item As KeyValuePair(Of TKey, TValue)) As Boolean Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Contains
         Dim value As TValue = Nothing
         Return TryGetValue(item.Key, value) AndAlso EqualityComparer(Of TValue).Default.Equals(value, item.Value)
      End Function

      Private Sub CopyPairsTo(ByVal array() As KeyValuePair(Of TKey, TValue), ByVal arrayIndex As Integer) Implements ICollection(Of KeyValuePair(Of TKey, TValue)).CopyTo
         For Each pair As KeyValuePair(Of TKey, TValue) In Me
            array(arrayIndex) = pair
            arrayIndex += 1
         Next
      End Sub

      Private Function RemovePair(ByVal item As KeyValuePair(Of TKey, TValue)) As Boolean Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Remove
         Return ContainsPair(item) AndAlso Remove(item.Key)
      End Function

      Public Iterator Function GetEnumerator() As IEnumerator(Of KeyValuePair(Of TKey, TValue)) Implements IEnumerable(Of KeyValuePair(Of TKey, TValue)).GetEnumerator
         For index As Integer = 0 To _values.Count - 1
            Yield New KeyValuePair(Of TKey, TValue)(_keys(index), _values(index))
         Next
      End Function

      Private Function GetEnumeratorImpl() As IEnumerator Implements IEnumerable.GetEnumerator
         Return GetEnumerator()
      End Function

   End Class

End Namespace
