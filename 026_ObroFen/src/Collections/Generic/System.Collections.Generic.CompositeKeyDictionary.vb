' Maps four-part keys to values by nesting. The outer level is keyed by the first part, and each
' entry holds a three-key dictionary of the same family for the remaining parts. The four-part
' Add, ContainsKey, Item, Remove and TryGetValue reach the inner level through the first key and
' delegate the rest to it. The single-key members inherited from AllowNullDictionary are hidden
' from the editor and only pass through. Comparers for the inner parts and the value callback are
' stored here and passed to each inner dictionary that CreateValue builds, and Seal and Unseal are
' pushed down to each existing inner dictionary.
Option Explicit On
Option Infer Off
Option Strict On
Imports ObroFen.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Namespace Collections.Generic
    ''' <summary>
    ''' Represents a dictionary with composite keys of type <typeparamref name="TKey1"/>, <typeparamref name="TKey2"/>, <typeparamref name="TKey3"/>, <typeparamref name="TKey4"/>.
    ''' </summary>
    ''' <typeparam name="TKey1">The type of the first component of the composite key.</typeparam>
    ''' <typeparam name="TKey2">The type of the second component of the composite key.</typeparam>
    ''' <typeparam name="TKey3">The type of the third component of the composite key.</typeparam>
    ''' <typeparam name="TKey4">The type of the fourth component of the composite key.</typeparam>
    ''' <typeparam name="TValue">The type of the values of this dictionary.</typeparam>
    Public Class CompositeKeyDictionary(Of TKey1, TKey2, TKey3, TKey4, TValue)
        Inherits AllowNullDictionary(Of TKey1, CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue))

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' comparer1 goes to the outer level. The other comparers are kept only for CreateValue to
        ''' pass down to inner levels.
        ''' </summary>
        Public Sub New(comparer1 As IEqualityComparer(Of TKey1), comparer2 As IEqualityComparer(Of TKey2), comparer3 As IEqualityComparer(Of TKey3), comparer4 As IEqualityComparer(Of TKey4))
            MyBase.New(comparer1)
            _comparer2 = comparer2
            _comparer3 = comparer3
            _comparer4 = comparer4
        End Sub

        ''' <summary>
        ''' The callback is only stored and handed down through CreateValue. Its parameter is the
        ''' last key part.
        ''' </summary>
        Public Sub New(fnCreateValueCallback As Func(Of TKey4, TValue))
            MyBase.New()
            _fnCreateValueCallback = fnCreateValueCallback
        End Sub

        Public Sub New(comparer1 As IEqualityComparer(Of TKey1), comparer2 As IEqualityComparer(Of TKey2), comparer3 As IEqualityComparer(Of TKey3), comparer4 As IEqualityComparer(Of TKey4), fnCreateValueCallback As Func(Of TKey4, TValue))
            Me.New(comparer1, comparer2, comparer3, comparer4)
            _fnCreateValueCallback = fnCreateValueCallback
        End Sub

#End Region

#Region " AllowNullDictionary(Of TKey,TValue) Implementation "

        ''' <summary>
        ''' Non-generic enumeration yields flattened (four-key tuple, value) pairs from a list built
        ''' at call time. Typed enumeration over Me, as ToList uses it, still yields one pair per
        ''' first key.
        ''' </summary>
        Protected Overrides Function IEnumerator_GetEnumerator() As System.Collections.IEnumerator
            Return ToList().GetEnumerator()
        End Function

        ''' <summary>
        ''' Combines each first key with each (key2, key3, key4) tuple from its inner ToList. Count
        ''' already totals full entries, so the list is sized exactly: first key "a" with two inner
        ''' entries and "b" with one give three tuples.
        ''' </summary>
        Public Function ToList() As List(Of KeyValuePair(Of Tuple(Of TKey1, TKey2, TKey3, TKey4), TValue))
            Dim results As New List(Of KeyValuePair(Of Tuple(Of TKey1, TKey2, TKey3, TKey4), TValue))(Me.Count)
            For Each outerKeyValuePair As KeyValuePair(Of TKey1, CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue)) In Me
                For Each middleKeyValuePair As KeyValuePair(Of Tuple(Of TKey2, TKey3, TKey4), TValue) In outerKeyValuePair.Value.ToList()
                    Dim OtherKeys As Tuple(Of TKey2, TKey3, TKey4) = middleKeyValuePair.Key
                    results.Add(New KeyValuePair(Of Tuple(Of TKey1, TKey2, TKey3, TKey4), TValue)(New Tuple(Of TKey1, TKey2, TKey3, TKey4)(outerKeyValuePair.Key, OtherKeys.Item1, OtherKeys.Item2, OtherKeys.Item3), middleKeyValuePair.Value))
                    OtherKeys = Nothing
                Next
            Next
            Return results
        End Function

        ''' <summary>
        ''' This and the other single-key overrides are NotOverridable and hidden from IntelliSense.
        ''' They only forward to the base, so subclasses can override only the four-part overloads.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public NotOverridable Overrides Sub Add(key As TKey1, value As CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue))
            MyBase.Add(key, value)
        End Sub

        Public Overridable Overloads Sub Add(key1 As TKey1, key2 As TKey2, key3 As TKey3, key4 As TKey4, value As TValue)
            ' Reaches the inner level through the single-key indexer, relying on the base to
            ' supply one from CreateValue for a first key not yet present. The inner Add then
            ' handles the remaining parts.
            Me(key1).Add(key2, key3, key4, value)
        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public NotOverridable Overrides Function ContainsKey(key As TKey1) As Boolean
            Return MyBase.ContainsKey(key)
        End Function

        Public Overridable Overloads Function ContainsKey(key1 As TKey1, key2 As TKey2, key3 As TKey3, key4 As TKey4) As Boolean
            ' The base check runs first, so a missing first key returns False without going
            ' through the indexer.
            Return MyBase.ContainsKey(key1) AndAlso (Me(key1).ContainsKey(key2, key3, key4))
        End Function

        Public Overrides ReadOnly Property Count() As Integer
            Get
                ' Counts complete four-part entries, not first keys. First keys "a" holding 2
                ' entries and "b" holding 3 give 5, not 2, and every first key is visited on each
                ' call.
                Dim total As Integer = 0
                For Each pair As KeyValuePair(Of TKey1, CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue)) In Me
                    total += pair.Value.Count
                Next
                Return total
            End Get
        End Property
        ''' <summary>
        ''' These fields configure inner dictionaries only. Each is Nothing when its constructor
        ''' argument was not supplied.
        ''' </summary>
        Protected _comparer2 As IEqualityComparer(Of TKey2)
        Protected _comparer3 As IEqualityComparer(Of TKey3)
        Protected _comparer4 As IEqualityComparer(Of TKey4)
        Protected _fnCreateValueCallback As Func(Of TKey4, TValue)
        Protected Overrides Function CreateValue(key As TKey1) As CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue)
            ' Each new inner level gets the same comparers and callback, so every first key uses
            ' the same comparison rules and value creation. The key argument is not used.
            Return New CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue)(_comparer2, _comparer3, _comparer4, _fnCreateValueCallback)
        End Function

        Protected Overrides ReadOnly Property CreateValueSupported() As Boolean
            Get
                Return True
            End Get
        End Property

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public NotOverridable Overrides Default Property Item(key As TKey1) As CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue)
            Get
                Return MyBase.Item(key)
            End Get
            Set(value As CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue))
                MyBase.Item(key) = value
            End Set
        End Property

        ''' <summary>
        ''' Both accessors reach the inner level through the single-key indexer, unlike ContainsKey
        ''' and TryGetValue, which check with the base first. The inner dictionary resolves the
        ''' remaining three parts.
        ''' </summary>
        Public Overridable Overloads Default Property Item(key1 As TKey1, key2 As TKey2, key3 As TKey3, key4 As TKey4) As TValue
            Get
                Return Me(key1)(key2, key3, key4)
            End Get
            Set(value As TValue)
                Me(key1)(key2, key3, key4) = value
            End Set
        End Property

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public NotOverridable Overrides Function Remove(item As KeyValuePair(Of TKey1, CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue))) As Boolean
            Return MyBase.Remove(item)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public NotOverridable Overrides Function Remove(key As TKey1) As Boolean
            Return MyBase.Remove(key)
        End Function

        Public Overridable Overloads Function Remove(key1 As TKey1, key2 As TKey2, key3 As TKey3, key4 As TKey4) As Boolean
            If MyBase.ContainsKey(key1) Then
                Dim middleCollection As CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue) = MyBase.Item(key1)
                Dim result As Boolean = middleCollection.Remove(key2, key3, key4)
                ' Removes the first key once its inner dictionary is empty, so removal leaves no
                ' empty inner levels. This also happens when the inner Remove returned False but
                ' that dictionary was already empty.
                If middleCollection.Count = 0 Then MyBase.Remove(key1)
                Return result
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' The four-part Add and Item setter change only inner dictionaries. The seal must
        ''' therefore reach each existing inner dictionary, not just this level.
        ''' </summary>
        Public Overrides Sub Seal()
            MyBase.Seal()
            For Each pair As KeyValuePair(Of TKey1, CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue)) In Me
                pair.Value.Seal()
            Next
        End Sub

        ''' <summary>
        ''' Every inner dictionary receives the same key, so a single Unseal with that key is sent
        ''' to all levels.
        ''' </summary>
        Public Overrides Sub Seal(unsealKey As Object)
            MyBase.Seal(unsealKey)
            For Each pair As KeyValuePair(Of TKey1, CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue)) In Me
                pair.Value.Seal(unsealKey)
            Next
        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public NotOverridable Overrides Function TryGetValue(key As TKey1, ByRef value As CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue)) As Boolean
            Return MyBase.TryGetValue(key, value)
        End Function

        Public Overridable Overloads Function TryGetValue(key1 As TKey1, key2 As TKey2, key3 As TKey3, key4 As TKey4, ByRef value As TValue) As Boolean
            Dim innerDictionary As CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue) = Nothing
            ' AndAlso keeps innerDictionary from being used when the first key is missing. In that
            ' case value is left as the caller passed it, not reset.
            Return MyBase.TryGetValue(key1, innerDictionary) AndAlso innerDictionary.TryGetValue(key2, key3, key4, value)
        End Function

        Public Overrides Sub Unseal(key As Object)
            ' Unseals this level and then passes the same key to every inner dictionary.
            MyBase.Unseal(key)
            For Each pair As KeyValuePair(Of TKey1, CompositeKeyDictionary(Of TKey2, TKey3, TKey4, TValue)) In Me
                pair.Value.Unseal(key)
            Next
        End Sub

#End Region

    End Class

End Namespace
