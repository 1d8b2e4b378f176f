Namespace Collections.Generic
	''' <summary>
	''' Represents a collection of keys and values with a scoping mechanism.
	''' </summary>
	''' <typeparam name="TKey">The type of the keys.</typeparam>
	''' <typeparam name="TValue">The type of the values.</typeparam>
	Public Class ScopeDictionary(Of TKey, TValue)
		Implements IDictionary(Of TKey, TValue)

		''' <summary>
		''' Always the last element of _scopes, or Nothing exactly when _scopes is empty.
		''' </summary>
		Private _currentScope As AllowNullDictionary(Of TKey, TValue)

		''' <summary>
		''' Layers from outermost to innermost. The list also serves as the lock object for every
		''' member.
		''' </summary>
		Private _scopes As New List(Of AllowNullDictionary(Of TKey, TValue))

		''' <summary>
		''' Nothing means the merged view is stale.
		''' </summary>
		Private _toDictionaryResult As AllowNullDictionary(Of TKey, TValue) = Nothing

		''' <summary>
		''' Adds an item to the dictionary.
		''' </summary>
		''' <param name="item">The key-value pair to add.</param>
		Public Sub Add(item As KeyValuePair(Of TKey, TValue)) Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Add
			Add(item.Key, item.Value)
		End Sub

		''' <summary>
		''' Adds a key-value pair to the dictionary.
		''' </summary>
		''' <param name="key">The key to add.</param>
		''' <param name="value">The value to add.</param>
		Public Sub Add(key As TKey, value As TValue) Implements IDictionary(Of TKey, TValue).Add
			SyncLock _scopes
				_toDictionaryResult = Nothing

				' The first write on an empty dictionary opens a layer on its own.
				If _currentScope Is Nothing Then
					BeginNewScope()
				End If

				' An entry with the same key in an outer layer does not block this. The new entry
				' hides it.
				_currentScope.Add(key, value)
			End SyncLock
		End Sub

		''' <summary>
		''' Removes all keys and values from the dictionary.
		''' </summary>
		Public Sub Clear() Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Clear
			SyncLock _scopes
				_toDictionaryResult = Nothing

				' The current layer object is emptied and kept as the only layer, so _currentScope
				' stays the last element of _scopes.
				If _currentScope IsNot Nothing Then
					_currentScope.Clear()
					_scopes.Clear()
					_scopes.Add(_currentScope)
				End If
			End SyncLock
		End Sub

		''' <summary>
		''' Determines whether the dictionary contains a specific key-value pair.
		''' </summary>
		''' <param name="item">The key-value pair to locate.</param>
		''' <returns>true if the key-value pair is found in the dictionary; otherwise, false.</returns>
		Public Function Contains(item As KeyValuePair(Of TKey, TValue)) As Boolean Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Contains
			SyncLock _scopes
				' Checks the merged view, so a pair hidden by an inner layer is not found.
				Return DirectCast(ToDictionaryCore(), ICollection(Of KeyValuePair(Of TKey, TValue))).Contains(item)
			End SyncLock
		End Function

		''' <summary>
		''' Determines whether the dictionary contains a specific key.
		''' </summary>
		''' <param name="key">The key to locate.</param>
		''' <returns>true if the key is found in the dictionary; otherwise, false.</returns>
		Public Function ContainsKey(key As TKey) As Boolean Implements IDictionary(Of TKey, TValue).ContainsKey
			SyncLock _scopes
				Return ToDictionaryCore().ContainsKey(key)
			End SyncLock
		End Function

		''' <summary>
		''' Copies the elements of the dictionary to an array, starting at a particular index.
		''' </summary>
		''' <param name="array">The one-dimensional array that is the destination of the elements copied from the dictionary.</param>
		''' <param name="arrayIndex">The zero-based index in the array at which copying begins.</param>
		Public Sub CopyTo(array() As KeyValuePair(Of TKey, TValue), arrayIndex As Integer) Implements ICollection(Of KeyValuePair(Of TKey, TValue)).CopyTo
			SyncLock _scopes
				DirectCast(ToDictionaryCore(), ICollection(Of KeyValuePair(Of TKey, TValue))).CopyTo(array, arrayIndex)
			End SyncLock
		End Sub

		''' <summary>
		''' Gets the number of elements in the collection.
		''' </summary>
		Public ReadOnly Property Count As Integer Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Count
			Get
				SyncLock _scopes
					' Counts distinct keys after hiding, not entries across all layers.
					Return ToDictionaryCore().Count
				End SyncLock
			End Get
		End Property

		''' <summary>
		''' Returns an enumerator that iterates through the collection.
		''' </summary>
		''' <returns>An enumerator that can be used to iterate through the collection.</returns>
		Public Function GetEnumerator() As IEnumerator(Of KeyValuePair(Of TKey, TValue)) Implements IEnumerable(Of KeyValuePair(Of TKey, TValue)).GetEnumerator
			SyncLock _scopes
				Return ToDictionaryCore().GetEnumerator() ' Directly returns the enumerator of ToDictionaryCore to avoid unnecessary copies
			End SyncLock
		End Function

		''' <summary>
		''' Returns an enumerator that iterates through a collection.
		''' </summary>
		''' <returns>An IEnumerator object that can be used to iterate through the collection.</returns>
		Private Function GetEnumeratorInternal() As IEnumerator Implements IEnumerable.GetEnumerator
			Return GetEnumerator()
		End Function

		''' <summary>
		''' Gets a value indicating whether the dictionary is read-only.
		''' </summary>
		Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of KeyValuePair(Of TKey, TValue)).IsReadOnly
			Get
				Return False
			End Get
		End Property

		''' <summary>
		''' Gets or sets the value associated with the specified key.
		''' </summary>
		''' <param name="key">The key of the value to get or set.</param>
		''' <returns>The value associated with the specified key.</returns>
		Default Public Property Item(key As TKey) As TValue Implements IDictionary(Of TKey, TValue).Item
			Get
				SyncLock _scopes
					Return ToDictionaryCore().Item(key)
				End SyncLock
			End Get
			Set(value As TValue)
				' The innermost layer that already holds the key is updated in place, even when
				' that is an outer layer. A new layer entry is created only when no layer has the
				' key.
				SyncLock _scopes
					For i As Integer = _scopes.Count - 1 To 0 Step -1
						If _scopes(i).ContainsKey(key) Then
							_toDictionaryResult = Nothing

							_scopes(i)(key) = value
							Return
						End If
					Next

					_toDictionaryResult = Nothing

					' Start with the current scope dictionary
					If _currentScope Is Nothing Then
						BeginNewScope()
					End If

					_currentScope(key) = value
				End SyncLock
			End Set
		End Property

		''' <summary>
		''' Gets an ICollection containing the keys of the dictionary.
		''' </summary>
		Public ReadOnly Property Keys As ICollection(Of TKey) Implements IDictionary(Of TKey, TValue).Keys
			Get
				SyncLock _scopes
					Return ToDictionaryCore().Keys
				End SyncLock
			End Get
		End Property

		''' <summary>
		''' Removes the first occurrence of a specific object from the dictionary.
		''' </summary>
		''' <param name="item">The object to remove from the dictionary.</param>
		''' <returns>true if item was successfully removed from the dictionary; otherwise, false.</returns>
		Public Function Remove(item As KeyValuePair(Of TKey, TValue)) As Boolean Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Remove
			SyncLock _scopes
				_toDictionaryResult = Nothing

				' Unlike Contains, this searches every layer. A pair hidden behind an inner entry
				' with the same key can still be removed.
				For i As Integer = _scopes.Count - 1 To 0 Step -1
					If DirectCast(_scopes(i), ICollection(Of KeyValuePair(Of TKey, TValue))).Remove(item) Then
						Return True
					End If
				Next

				Return False
			End SyncLock
		End Function

		''' <summary>
		''' Removes the value with the specified key from the dictionary.
		''' </summary>
		''' <param name="key">The key of the element to remove.</param>
		''' <returns>true if the element is successfully removed; otherwise, false.</returns>
		Public Function Remove(key As TKey) As Boolean Implements IDictionary(Of TKey, TValue).Remove
			SyncLock _scopes
				_toDictionaryResult = Nothing

				' Only the innermost occurrence is removed, so an outer entry with the same key
				' becomes visible again. For example, with outer a=1 and inner a=2, removing a
				' leaves a lookup of a returning 1.
				For i As Integer = _scopes.Count - 1 To 0 Step -1
					If _scopes(i).Remove(key) Then
						Return True
					End If
				Next

				Return False
			End SyncLock
		End Function

		''' <summary>
		''' Attempts to get the value associated with the specified key from the dictionary.
		''' </summary>
		''' <param name="key">The key of the value to retrieve.</param>
		''' <param name="value">When this method returns, the value associated with the specified key, if the key is found; otherwise, the default value for the type of the value parameter.</param>
		''' <returns>true if the key is found; otherwise, false.</returns>
		Public Function TryGetValue(key As TKey, ByRef value As TValue) As Boolean Implements IDictionary(Of TKey, TValue).TryGetValue
			SyncLock _scopes
				Return ToDictionaryCore().TryGetValue(key, value)
			End SyncLock
		End Function

		''' <summary>
		''' Gets an ICollection containing the values in the dictionary.
		''' </summary>
		Public ReadOnly Property Values As ICollection(Of TValue) Implements IDictionary(Of TKey, TValue).Values
			Get
				SyncLock _scopes
					Return ToDictionaryCore().Values
				End SyncLock
			End Get
		End Property

		''' <summary>
		''' Begins a new scope, allowing for added items to be stored in the new scope dictionary.
		''' </summary>
		Public Sub BeginNewScope()
			SyncLock _scopes
				' The cache is not cleared because an empty new layer does not change the merged
				' view.
				_currentScope = New AllowNullDictionary(Of TKey, TValue)

				_scopes.Add(_currentScope)
			End SyncLock
		End Sub

		''' <summary>
		''' Checks if the current scope contains the specified key.
		''' </summary>
		''' <param name="key">The key to locate.</param>
		''' <returns>true if the key is found in the current scope; otherwise, false.</returns>
		Public Function CurrentScopeContainsKey(key As TKey) As Boolean
			' Looks only at the innermost layer and ignores outer ones.
			SyncLock _scopes
				Return _currentScope IsNot Nothing AndAlso _currentScope.ContainsKey(key)
			End SyncLock
		End Function

		''' <summary>
		''' Ends the current scope, returning to the previous scope dictionary if available.
		''' </summary>
		Public Sub EndCurrentScope()
			SyncLock _scopes
				Dim countNow = _scopes.Count

				Select Case countNow
					' Nothing changes, so the cache stays valid.
					Case 0
						' do nothing
						Return
					Case 1
						' remove the last item
						_scopes.Clear()

						' The next Add or set opens a fresh layer.
						_currentScope = Nothing
					Case Else
						' With three layers, index 2 is dropped and index 1 becomes current.
						_scopes.RemoveAt(countNow - 1)

						_currentScope = _scopes(countNow - 2)
				End Select

				' Ending a layer can reveal entries it was hiding, so the merged view must be
				' rebuilt.
				_toDictionaryResult = Nothing
			End SyncLock
		End Sub

		''' <summary>
		''' Converts the ScopeDictionary to an AllowNullDictionary, combining all scopes.
		''' </summary>
		''' <returns>An AllowNullDictionary containing the combined items from all scopes.</returns>
		Public Function ToDictionary() As AllowNullDictionary(Of TKey, TValue)
			SyncLock _scopes
				Dim result As New AllowNullDictionary(Of TKey, TValue)

				For Each item As KeyValuePair(Of TKey, TValue) In ToDictionaryCore()
					result.Add(item.Key, item.Value)
				Next

				Return result
			End SyncLock
		End Function

		''' <summary>
		''' Converts the ScopeDictionary to an AllowNullDictionary, combining all scopes.
		''' </summary>
		''' <returns>An AllowNullDictionary containing the combined items from all scopes.</returns>
		Private Function ToDictionaryCore() As AllowNullDictionary(Of TKey, TValue)
			' The merged view is cached and rebuilt only after a change sets _toDictionaryResult
			' to Nothing. Callers must already hold the lock on _scopes.
			If _toDictionaryResult Is Nothing Then
				_toDictionaryResult = New AllowNullDictionary(Of TKey, TValue)

				' Iterate backwards since the last scope has a higher priority
				For i As Integer = _scopes.Count - 1 To 0 Step -1
					For Each item As KeyValuePair(Of TKey, TValue) In _scopes(i)
						If Not _toDictionaryResult.ContainsKey(item.Key) Then
							_toDictionaryResult.Add(item.Key, item.Value)
						End If
					Next
				Next
			End If

			Return _toDictionaryResult
		End Function

	End Class
End Namespace
