' Extension methods that add or upsert key/value pairs into generic dictionaries, read a value
' with a type-checked fallback, and flatten dictionaries into a string. The range methods push
' each pair through Add or the AddOrUpdate chain. They collect every per-item failure and throw
' them together after the loop, so one bad pair does not stop the rest. The AddOrUpdate overloads
' pass through argument checks into AddOrUpdateCore, which looks the key up once. On a hit it
' calls the update factory, and it writes and notifies only when the comparer says the value
' changed; on a miss it calls the add factory. Each string method formats its entries through a
' StringBuilder AppendKeyValue extension.
Imports System.Collections

Namespace Collections.IDictionaryExtensions
Public Module IDictionaryExtensions

  <System.Runtime.CompilerServices.Extension()>
  Public Sub AddRange(Of TKey, TValue)(dictionary As IDictionary(Of TKey, TValue), items As IEnumerable(Of KeyValuePair(Of TKey, TValue)))
    ' A Nothing items sequence is a no-op: nothing is added and nothing is thrown.
    If items IsNot Nothing Then
      ' Failures are queued in enumeration order so the aggregate lists them in the order the
      ' pairs were met.
      Dim ExceptionQueue As New Queue(Of Exception)

      For Each item In items
        Try
          ' Example: adding (a,1),(a,2),(b,3) to an empty Dictionary adds a and b, and the
          ' duplicate a raises an ArgumentException that is queued instead of ending the loop.
          dictionary.Add(item)
        Catch ex As Exception
          ' Collect exceptions and throw an aggregate exeption at the end of function...
          ExceptionQueue.Enqueue(ex)
        End Try
      Next

      ' Throwing only after the loop means the dictionary keeps every pair that succeeded; callers
      ' get partial success plus one AggregateException.
      If ExceptionQueue.Count > 0 Then
        Throw New AggregateException(ExceptionQueue)
      End If
    End If
  End Sub

  <System.Runtime.CompilerServices.Extension()>
  Public Sub AddOrUpdateRange(Of TKey, TValue)(dictionary As IDictionary(Of TKey, TValue), items As IEnumerable(Of KeyValuePair(Of TKey, TValue)))
    If items IsNot Nothing Then

      Dim ExceptionQueue As New Queue(Of Exception)

      For Each item In items
        Try
          ' Existing keys are overwritten rather than failing, so errors here come from cases such
          ' as a Nothing key rejected by the argument checks.
          dictionary.AddOrUpdate(item)
        Catch ex As Exception
          ' Collect exceptions and throw an aggregate exeption at the end of function...
          ExceptionQueue.Enqueue(ex)
        End Try
      Next

      If ExceptionQueue.Count > 0 Then
        Throw New AggregateException(ExceptionQueue)
      End If

    End If
  End Sub

  <System.Runtime.CompilerServices.Extension()>
  Public Function AddOrUpdate(Of TKey, TValue)(dictionary As IDictionary(Of TKey, TValue), key As TKey, value As TValue) As TValue
    ' Both factories ignore their arguments and return the given value, so the entry ends up as
    ' value either way; an equal value is not rewritten.
    Return dictionary.AddOrUpdate(key, Function(keyArg As TKey) value, Function(keyArg As TKey, valueArg As TValue) value)
  End Function

  <System.Runtime.CompilerServices.Extension()>
  Public Function AddOrUpdate(Of TKey, TValue)(dictionary As IDictionary(Of TKey, TValue), item As KeyValuePair(Of TKey, TValue)) As TValue
    Return dictionary.AddOrUpdate(item.Key, item.Value)
  End Function

  <Runtime.CompilerServices.Extension()>
  Public Function AddOrUpdate(Of TKey, TValue)(dictionary As IDictionary(Of TKey, TValue), key As TKey, addFactory As Func(Of TKey, TValue), updateFactory As Func(Of TKey, TValue, TValue)) As TValue
    ' Passing Nothing as the change callback means no notification; the checks below allow that.
    Return dictionary.AddOrUpdate(key, addFactory, updateFactory, Nothing)
  End Function

  <Runtime.CompilerServices.Extension()>
  Public Function AddOrUpdate(Of TKey, TValue)(dictionary As IDictionary(Of TKey, TValue), key As TKey, addFactory As Func(Of TKey, TValue), updateFactory As Func(Of TKey, TValue, TValue), changedFactory As Action(Of TKey, TValue)) As TValue
    ' For value-type keys this comparison is always False, so only reference or nullable keys can
    ' trip it.
    If key Is Nothing Then Throw New ArgumentNullException(NameOf(key))
    If addFactory Is Nothing Then Throw New ArgumentNullException(NameOf(addFactory))
    If updateFactory Is Nothing Then Throw New ArgumentNullException(NameOf(updateFactory))

    ' changedFactory is not validated; the core method tests it before each call.
    Return dictionary.AddOrUpdateCore(key, addFactory, updateFactory, changedFactory)
  End Function

  <Runtime.CompilerServices.Extension()>
  Public Function AddOrUpdate(Of TKey, TValue)(dictionary As IDictionary(Of TKey, TValue), key As TKey, addFactory As Func(Of TKey, TValue), updateFactory As Func(Of TKey, TValue, TValue), changedFactory As Action(Of TKey, TValue), equalityComparer As IEqualityComparer(Of TValue)) As TValue
    If key Is Nothing Then Throw New ArgumentNullException(NameOf(key))
    If addFactory Is Nothing Then Throw New ArgumentNullException(NameOf(addFactory))
    If updateFactory Is Nothing Then Throw New ArgumentNullException(NameOf(updateFactory))
    ' Unlike the five-argument overload, the comparer here is mandatory rather than defaulted.
    If equalityComparer Is Nothing Then Throw New ArgumentNullException(NameOf(equalityComparer))

    Return dictionary.AddOrUpdateCore(key, addFactory, updateFactory, changedFactory, equalityComparer)
  End Function

  <Runtime.CompilerServices.Extension()>
  Public Function AddOrUpdateCore(Of TKey, TValue)(dictionary As IDictionary(Of TKey, TValue), key As TKey, addFactory As Func(Of TKey, TValue), updateFactory As Func(Of TKey, TValue, TValue), changedFactory As Action(Of TKey, TValue)) As TValue
    ' These Core overloads are public but perform none of the argument checks above; the default
    ' comparer decides whether an update counts as a change.
    Return dictionary.AddOrUpdateCore(key, addFactory, updateFactory, changedFactory, EqualityComparer(Of TValue).Default)
  End Function

  <Runtime.CompilerServices.Extension()>
  Public Function AddOrUpdateCore(Of TKey, TValue)(dictionary As IDictionary(Of TKey, TValue), key As TKey, addFactory As Func(Of TKey, TValue), updateFactory As Func(Of TKey, TValue, TValue), changedFactory As Action(Of TKey, TValue), equalityComparer As IEqualityComparer(Of TValue)) As TValue
    Dim currentValue As TValue
    ' One lookup chooses the branch and supplies the current value to the update factory.
    If dictionary.TryGetValue(key, currentValue) Then
      Dim updatedValue = updateFactory.Invoke(key, currentValue)

      ' Example: with {"a":1}, an update returning 1 leaves the entry untouched and fires no
      ' callback; returning 2 stores 2 and calls changedFactory("a", 2).
      If Not equalityComparer.Equals(currentValue, updatedValue) Then
        dictionary(key) = updatedValue
        If changedFactory IsNot Nothing Then changedFactory(key, updatedValue)
      End If

      ' The factory's result is returned even when it equalled the old value and nothing was
      ' written.
      Return updatedValue
    Else
      Dim newValue = addFactory.Invoke(key)
      dictionary.Add(key, newValue)
      ' On the add path the callback always fires, with no comparison.
      If changedFactory IsNot Nothing Then changedFactory(key, newValue)

      Return newValue
    End If
  End Function

  <Runtime.CompilerServices.Extension()>
  Public Function TryGetValueOrDefault(Of TKey, TValue, TResult)(dictionary As IDictionary(Of TKey, TValue), key As TKey, defaultValue As TResult) As TResult
    ' A Nothing dictionary yields the default instead of throwing.
    If dictionary Is Nothing Then Return defaultValue

    Dim value As TValue = Nothing

    ' TypeOf on a stored Nothing is False, so a present key holding Nothing also returns
    ' defaultValue. Example: "n" holding Integer 5 returns 5 for TResult Integer and defaultValue
    ' for TResult String.
    If dictionary.TryGetValue(key, value) AndAlso TypeOf (value) Is TResult Then
      Return CTypeDynamic(Of TResult)(value)
    End If

    Return defaultValue
  End Function

  <System.Runtime.CompilerServices.Extension()>
  Public Function GetEntriesAsString(dictionary As IReadOnlyDictionary(Of String, String)) As String
    If dictionary Is Nothing Then Return String.Empty

    Dim Builder As New Global.System.Text.StringBuilder

    For Each entry As KeyValuePair(Of String, String) In dictionary
      ' One AppendKeyValue call per entry, in the dictionary's enumeration order.
      Builder.AppendKeyValue(entry.Key, entry.Value, True)
    Next

    Return Builder.ToString()
  End Function

  <System.Runtime.CompilerServices.Extension()>
  Public Function GetEntriesAsString(dictionary As IReadOnlyDictionary(Of String, Object)) As String
    If dictionary Is Nothing Then Return String.Empty

    Dim Builder As New Global.System.Text.StringBuilder

    For Each entry As KeyValuePair(Of String, Object) In dictionary
      ' Because the key is declared String, this test only skips an entry whose key is Nothing.
      If TypeOf (entry.Key) Is String Then
        ' Convert.ToString turns a Nothing value into an empty string rather than failing.
        Builder.AppendKeyValue(entry.Key, Convert.ToString(entry.Value), True)
      End If
    Next

    Return Builder.ToString()
  End Function

  <System.Runtime.CompilerServices.Extension()>
  Public Function GetEntriesAsString(dictionary As IDictionary(Of String, Object)) As String
    If dictionary Is Nothing Then Return String.Empty

    Dim Builder As New Global.System.Text.StringBuilder

    For Each entry As KeyValuePair(Of String, Object) In dictionary
      ' Unlike the read-only Object overload, keys are passed on without a Nothing check.
      Builder.AppendKeyValue(entry.Key, Convert.ToString(entry.Value), True)
    Next

    Return Builder.ToString()
  End Function

  <System.Runtime.CompilerServices.Extension()>
  Public Function GetEntriesAsString(dictionary As IDictionary) As String
    If dictionary Is Nothing Then Return String.Empty

    Dim Builder As New Global.System.Text.StringBuilder

    ' The non-generic dictionary is walked through its IDictionaryEnumerator, which yields
    ' DictionaryEntry pairs.
    Dim EnumKeyValues As IDictionaryEnumerator = dictionary.GetEnumerator()

    While EnumKeyValues.MoveNext()
      Dim KeyValue As DictionaryEntry = EnumKeyValues.Current

      ' Entries with non-String keys are skipped silently; a Hashtable {"a":1, 2:"b"} contributes
      ' only the "a" entry.
      If TypeOf (KeyValue.Key) Is String Then
        Builder.AppendKeyValue(Convert.ToString(KeyValue.Key), Convert.ToString(KeyValue.Value), True)
      End If
    End While

    Return Builder.ToString()
  End Function

End Module
End Namespace
