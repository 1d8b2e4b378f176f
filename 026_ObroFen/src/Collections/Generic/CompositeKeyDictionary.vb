' Dictionaries addressed by two or three keys, built as nested dictionaries: the two-key form maps
' the first key to an AllowNullDictionary of the second, and the three-key form maps the first key
' to a two-key CompositeKeyDictionary. Inner levels come from CreateValue, which passes on the
' stored comparers and value callback. The inherited single-key members are NotOverridable and
' hidden from the editor, leaving the overloads that take every key as the visible API. Count and
' ToList flatten across levels, Seal and Unseal cascade into existing inner dictionaries, and
' removing the last entry under a first key also drops that first key.
Imports System.ComponentModel

Namespace Collections.Generic
Public Class CompositeKeyDictionary(Of TKey1, TKey2, TValue)
    Inherits AllowNullDictionary(Of TKey1, AllowNullDictionary(Of TKey2, TValue))

    ''' <summary>
    ''' Handed to every inner dictionary that CreateValue builds; changing them later affects only
    ''' inner dictionaries created afterwards.
    ''' </summary>
    Protected _comparer2 As Global.System.Collections.Generic.IEqualityComparer(Of TKey2)
    Protected _fnCreateValueCallback As Func(Of TKey2, TValue)

    ''' <summary>
    ''' Default comparer at the first level; inner dictionaries get a Nothing comparer and no value
    ''' callback.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(comparer1 As Global.System.Collections.Generic.IEqualityComparer(Of TKey1), comparer2 As Global.System.Collections.Generic.IEqualityComparer(Of TKey2))
        MyBase.New(comparer1)
        _comparer2 = comparer2
    End Sub
    Public Sub New(fnCreateValueCallback As Func(Of TKey2, TValue))
        Me._fnCreateValueCallback = fnCreateValueCallback
    End Sub
    Public Sub New(comparer1 As Global.System.Collections.Generic.IEqualityComparer(Of TKey1), comparer2 As Global.System.Collections.Generic.IEqualityComparer(Of TKey2), fnCreateValueCallback As Func(Of TKey2, TValue))
        Me.New(comparer1, comparer2)
        Me._fnCreateValueCallback = fnCreateValueCallback
    End Sub
    ''' <summary>
    ''' Only non-generic enumeration yields the flattened Tuple pairs. For Each inside this class
    ''' uses the inherited generic enumerator and walks first-level pairs.
    ''' </summary>
    Protected Overrides Function IEnumerator_GetEnumerator() As IEnumerator
        Return ToList().GetEnumerator()
    End Function

    ''' <summary>
    ''' Takes a snapshot. Count walks all inner dictionaries once to size the list, then a second
    ''' pass fills it. For example, {a:{x:1, y:2}, b:{z:3}} gives ((a, x), 1), ((a, y), 2), ((b, z),
    ''' 3) in the dictionaries' enumeration order.
    ''' </summary>
    Public Function ToList() As Global.System.Collections.Generic.List(Of Global.System.Collections.Generic.KeyValuePair(Of Tuple(Of TKey1, TKey2), TValue))
        Dim result As New Global.System.Collections.Generic.List(Of Global.System.Collections.Generic.KeyValuePair(Of Tuple(Of TKey1, TKey2), TValue))(
            Count
            )
        For Each keyValuePair1 In Me
            For Each keyValuePair2 In keyValuePair1.Value
                result.Add(
                    New Global.System.Collections.Generic.KeyValuePair(Of Tuple(Of TKey1, TKey2), TValue)(
                        New Tuple(Of TKey1, TKey2)(keyValuePair1.Key, keyValuePair2.Key),
                        keyValuePair2.Value
                        )
                    )
            Next
        Next
        Return result
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public NotOverridable Overrides Sub Add(key As TKey1, value As AllowNullDictionary(Of TKey2, TValue))
        MyBase.Add(key, value)
    End Sub
    ''' <summary>
    ''' Reading Me(key1) lets the base build a missing inner dictionary via CreateValue. The value
    ''' is then assigned through the inner indexer, so a duplicate key2 is handled as the indexer
    ''' handles it, not as Add would.
    ''' </summary>
    Public Overridable Overloads Sub Add(key1 As TKey1, key2 As TKey2, value As TValue)
        Me(key1)(key2) = value
    End Sub
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public NotOverridable Overrides Function ContainsKey(key As TKey1) As Boolean
        Return MyBase.ContainsKey(key)
    End Function
    Public Overridable Overloads Function ContainsKey(key1 As TKey1, key2 As TKey2) As Boolean
        ' MyBase.ContainsKey runs first so a missing key1 never reaches Me(key1), whose getter
        ' could create an empty inner dictionary.
        Return MyBase.ContainsKey(key1) AndAlso Me(key1).ContainsKey(key2)
    End Function
    ''' <summary>
    ''' Counts leaf values rather than first keys: {a:{x, y}, b:{z}} gives 3, and an inner
    ''' dictionary left empty adds 0.
    ''' </summary>
    Public Overrides ReadOnly Property Count As Integer
        Get
            Dim result As Integer = 0
            For Each keyValuePair1 In Me
                result += keyValuePair1.Value.Count
            Next
            Return result
        End Get
    End Property
    ''' <summary>
    ''' Each first key gets its own inner dictionary, all sharing _comparer2 and
    ''' _fnCreateValueCallback.
    ''' </summary>
    Protected Overrides Function CreateValue(key As TKey1) As AllowNullDictionary(Of TKey2, TValue)
        Return New AllowNullDictionary(Of TKey2, TValue)(_comparer2, _fnCreateValueCallback)
    End Function
    Protected Overrides ReadOnly Property CreateValueSupported As Boolean
        Get
            Return True
        End Get
    End Property
    <EditorBrowsable(EditorBrowsableState.Never)>
    Default Public NotOverridable Overrides Property Item(ByVal key As TKey1) As AllowNullDictionary(Of TKey2, TValue)
        Get
            Return MyBase.Item(key)
        End Get
        Set(value As AllowNullDictionary(Of TKey2, TValue))
            MyBase.Item(key) = value
        End Set
    End Property
    ''' <summary>
    ''' Both accessors go through Me(key1), so even a read can add a first-level entry for an
    ''' unknown key1.
    ''' </summary>
    Default Public Overridable Overloads Property Item(ByVal key1 As TKey1, ByVal key2 As TKey2) As TValue
        Get
            Return Me(key1)(key2)
        End Get
        Set(value As TValue)
            Me(key1)(key2) = value
        End Set
    End Property
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public NotOverridable Overrides Function Remove(item As Global.System.Collections.Generic.KeyValuePair(Of TKey1, AllowNullDictionary(Of TKey2, TValue))) As Boolean
        Return MyBase.Remove(item)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public NotOverridable Overrides Function Remove(key As TKey1) As Boolean
        Return MyBase.Remove(key)
    End Function
    ''' <summary>
    ''' Uses MyBase members so nothing is created for an absent key1, which returns False. When the
    ''' inner dictionary ends up empty, key1 is removed as well, even if key2 was not there. For
    ''' {a:{x:1}}, Remove(a, x) returns True and leaves the dictionary empty.
    ''' </summary>
    Public Overridable Overloads Function Remove(key1 As TKey1, key2 As TKey2) As Boolean
        If MyBase.ContainsKey(key1) Then
            Dim keyValue = MyBase.Item(key1)
            Dim result = keyValue.Remove(key2)
            If keyValue.Count = 0 Then
                MyBase.Remove(key1)
            End If
            Return result
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' This level is sealed before the loop, then each inner dictionary present at that moment.
    ''' </summary>
    Public Overrides Sub Seal()
        MyBase.Seal()
        For Each keyValuePair1 In Me
            keyValuePair1.Value.Seal()
        Next
    End Sub
    ''' <summary>
    ''' Every level is sealed with the same unsealKey, matching Unseal, which passes one key down to
    ''' each level.
    ''' </summary>
    Public Overrides Sub Seal(unsealKey As Object)
        MyBase.Seal(unsealKey)
        For Each keyValuePair1 In Me
            keyValuePair1.Value.Seal(unsealKey)
        Next
    End Sub
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public NotOverridable Overrides Function TryGetValue(ByVal key As TKey1, ByRef value As AllowNullDictionary(Of TKey2, TValue)) As Boolean
        Return MyBase.TryGetValue(key, value)
    End Function
    Public Overridable Overloads Function TryGetValue(ByVal key1 As TKey1, ByVal key2 As TKey2, ByRef value As TValue) As Boolean
        Dim results As AllowNullDictionary(Of TKey2, TValue) = Nothing
        ' MyBase.TryGetValue avoids creating an inner dictionary. When key1 is absent, AndAlso
        ' skips the inner call and value is left as passed in.
        Return MyBase.TryGetValue(key1, results) AndAlso results.TryGetValue(key2, value)
    End Function
    Public Overrides Sub Unseal(ByVal key As Object)
        MyBase.Unseal(key)
        For Each keyValuePair1 In Me
            keyValuePair1.Value.Unseal(key)
        Next
    End Sub
End Class
''' <summary>
''' Three-key form: each first key maps to a two-key CompositeKeyDictionary, which holds the second
''' and third levels.
''' </summary>
Public Class CompositeKeyDictionary(Of TKey1, TKey2, TKey3, TValue)
    Inherits AllowNullDictionary(Of TKey1, CompositeKeyDictionary(Of TKey2, TKey3, TValue))

    Protected _comparer2 As Global.System.Collections.Generic.IEqualityComparer(Of TKey2)
    Protected _comparer3 As Global.System.Collections.Generic.IEqualityComparer(Of TKey3)
    Protected _fnCreateValueCallback As Func(Of TKey3, TValue)

    Public Sub New()
    End Sub
    Public Sub New(comparer1 As Global.System.Collections.Generic.IEqualityComparer(Of TKey1), comparer2 As Global.System.Collections.Generic.IEqualityComparer(Of TKey2), comparer3 As Global.System.Collections.Generic.IEqualityComparer(Of TKey3))
        MyBase.New(comparer1)
        _comparer2 = comparer2
        _comparer3 = comparer3
    End Sub
    Public Sub New(fnCreateValueCallback As Func(Of TKey3, TValue))
        Me._fnCreateValueCallback = fnCreateValueCallback
    End Sub
    Public Sub New(comparer1 As Global.System.Collections.Generic.IEqualityComparer(Of TKey1), comparer2 As Global.System.Collections.Generic.IEqualityComparer(Of TKey2), comparer3 As Global.System.Collections.Generic.IEqualityComparer(Of TKey3), fnCreateValueCallback As Func(Of TKey3, TValue))
        Me.New(comparer1, comparer2, comparer3)
        Me._fnCreateValueCallback = fnCreateValueCallback
    End Sub
    Protected Overrides Function IEnumerator_GetEnumerator() As IEnumerator
        Return ToList().GetEnumerator()
    End Function

    Public Function ToList() As Global.System.Collections.Generic.List(Of Global.System.Collections.Generic.KeyValuePair(Of Tuple(Of TKey1, TKey2, TKey3), TValue))
        Dim result As New Global.System.Collections.Generic.List(Of Global.System.Collections.Generic.KeyValuePair(Of Tuple(Of TKey1, TKey2, TKey3), TValue))(
            Count
            )
        For Each keyValuePair1 In Me
            ' Builds on the nested ToList, unpacking its Tuple: inner entry ((x, y), 5) under a
            ' becomes ((a, x, y), 5).
            For Each keyValuePair2 In keyValuePair1.Value.ToList()
                result.Add(
                    New Global.System.Collections.Generic.KeyValuePair(Of Tuple(Of TKey1, TKey2, TKey3), TValue)(
                        New Tuple(Of TKey1, TKey2, TKey3)(keyValuePair1.Key, keyValuePair2.Key.Item1, keyValuePair2.Key.Item2),
                        keyValuePair2.Value
                        )
                    )
            Next
        Next
        Return result
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public NotOverridable Overrides Sub Add(key As TKey1, value As CompositeKeyDictionary(Of TKey2, TKey3, TValue))
        MyBase.Add(key, value)
    End Sub
    Public Overridable Overloads Sub Add(key1 As TKey1, key2 As TKey2, key3 As TKey3, value As TValue)
        ' Delegates to the two-key Add of the nested dictionary, which Me(key1) can create through
        ' CreateValue.
        Me(key1).Add(key2, key3, value)
    End Sub
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public NotOverridable Overrides Function ContainsKey(key As TKey1) As Boolean
        Return MyBase.ContainsKey(key)
    End Function
    Public Overridable Overloads Function ContainsKey(key1 As TKey1, key2 As TKey2, key3 As TKey3) As Boolean
        ' Short-circuits on a missing key1 before Me(key1) could create a nested dictionary.
        Return MyBase.ContainsKey(key1) AndAlso Me(key1).ContainsKey(key2, key3)
    End Function
    ''' <summary>
    ''' Each nested Count already sums its leaf values, so {a:{x:{y:1, z:2}}, b:{x:{y:3}}} gives 3.
    ''' </summary>
    Public Overrides ReadOnly Property Count As Integer
        Get
            Dim result As Integer = 0
            For Each keyValuePair1 In Me
                result += keyValuePair1.Value.Count
            Next
            Return result
        End Get
    End Property
    Protected Overrides Function CreateValue(key As TKey1) As CompositeKeyDictionary(Of TKey2, TKey3, TValue)
        ' Comparers 2 and 3 and the value callback go to the nested dictionary, which passes
        ' comparer3 and the callback on to its own inner dictionaries.
        Return New CompositeKeyDictionary(Of TKey2, TKey3, TValue)(_comparer2, _comparer3, _fnCreateValueCallback)
    End Function
    Protected Overrides ReadOnly Property CreateValueSupported As Boolean
        Get
            Return True
        End Get
    End Property
    <EditorBrowsable(EditorBrowsableState.Never)>
    Default Public NotOverridable Overrides Property Item(ByVal key As TKey1) As CompositeKeyDictionary(Of TKey2, TKey3, TValue)
        Get
            Return MyBase.Item(key)
        End Get
        Set(value As CompositeKeyDictionary(Of TKey2, TKey3, TValue))
            MyBase.Item(key) = value
        End Set
    End Property
    Default Public Overridable Overloads Property Item(ByVal key1 As TKey1, ByVal key2 As TKey2, ByVal key3 As TKey3) As TValue
        Get
            Return Me(key1)(key2, key3)
        End Get
        Set(value As TValue)
            Me(key1)(key2, key3) = value
        End Set
    End Property
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public NotOverridable Overrides Function Remove(item As Global.System.Collections.Generic.KeyValuePair(Of TKey1, CompositeKeyDictionary(Of TKey2, TKey3, TValue))) As Boolean
        Return MyBase.Remove(item)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public NotOverridable Overrides Function Remove(key As TKey1) As Boolean
        Return MyBase.Remove(key)
    End Function
    ''' <summary>
    ''' The nested Remove already drops its emptied second-level entry. For {a:{x:{y:1}}}, Remove(a,
    ''' x, y) empties x, the nested Count becomes 0, and a is removed too.
    ''' </summary>
    Public Overridable Overloads Function Remove(key1 As TKey1, key2 As TKey2, key3 As TKey3) As Boolean
        If MyBase.ContainsKey(key1) Then
            Dim keyValue = MyBase.Item(key1)
            Dim result = keyValue.Remove(key2, key3)
            If keyValue.Count = 0 Then
                MyBase.Remove(key1)
            End If
            Return result
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' The nested Seal cascades once more, so all three levels are sealed.
    ''' </summary>
    Public Overrides Sub Seal()
        MyBase.Seal()
        For Each keyValuePair1 In Me
            keyValuePair1.Value.Seal()
        Next
    End Sub
    Public Overrides Sub Seal(unsealKey As Object)
        MyBase.Seal(unsealKey)
        For Each keyValuePair1 In Me
            keyValuePair1.Value.Seal(unsealKey)
        Next
    End Sub
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public NotOverridable Overrides Function TryGetValue(ByVal key As TKey1, ByRef value As CompositeKeyDictionary(Of TKey2, TKey3, TValue)) As Boolean
        Return MyBase.TryGetValue(key, value)
    End Function
    Public Overridable Overloads Function TryGetValue(ByVal key1 As TKey1, ByVal key2 As TKey2, key3 As TKey3, ByRef value As TValue) As Boolean
        Dim results As CompositeKeyDictionary(Of TKey2, TKey3, TValue) = Nothing
        ' Same pattern as with two keys: MyBase.TryGetValue creates nothing, and the nested
        ' TryGetValue checks key2 and key3.
        Return MyBase.TryGetValue(key1, results) AndAlso results.TryGetValue(key2, key3, value)
    End Function
    Public Overrides Sub Unseal(ByVal key As Object)
        ' The nested Unseal reaches its own inner dictionaries, so the key is applied at all three
        ' levels.
        MyBase.Unseal(key)
        For Each keyValuePair1 In Me
            keyValuePair1.Value.Unseal(key)
        Next
    End Sub
End Class
End Namespace
