' Wraps a dictionary in an indexer that returns a default value instead of throwing on missing
' keys. Each lookup first passes the key through the optional key mapper. A miss is filled by the
' optional callback, and its result is also added to the wrapped dictionary, so the callback runs
' once per key.
Imports System
Imports System.Collections.Generic

Namespace Common.Generic
''' <summary>
'''<para>Provides readonly type-safe access to dictionary, always returning default value for non-existing keys instead of throwing an exception.</para>
'''<para>The class is not desined for multi-thread use.</para>
''' </summary>
Public Class DefaultReadOnlyProperty(Of TKey, TValue)

    Private Shared ReadOnly _emptyValue As TValue = CreateEmptyValue()
    Private ReadOnly _keyMapper As Func(Of TKey, TKey)
    Private ReadOnly _missingEntryCallback As Func(Of TKey, TValue)
    Private ReadOnly _source As IDictionary(Of TKey, TValue)

    Public Sub New(source As IDictionary(Of TKey, TValue))
        Me.New(source, Nothing, Nothing)
    End Sub
    Public Sub New(source As IDictionary(Of TKey, TValue), missingEntryCallback As Func(Of TKey, TValue))
        Me.New(source, missingEntryCallback, Nothing)
    End Sub
    Public Sub New(source As IDictionary(Of TKey, TValue), keyMapper As Func(Of TKey, TKey))
        Me.New(source, Nothing, keyMapper)
    End Sub
    Public Sub New(source As IDictionary(Of TKey, TValue), missingEntryCallback As Func(Of TKey, TValue), keyMapper As Func(Of TKey, TKey))
        _source = source
        _keyMapper = keyMapper
        _missingEntryCallback = missingEntryCallback
    End Sub

    Private Shared Function CreateEmptyValue() As TValue
        ' The only slot of a new one-element array holds TValue's default, such as 0 for Integer
        ' or Nothing for a reference type.
        Return (New TValue(0) {})(0)
    End Function

    Default Public ReadOnly Property Item(key As TKey) As TValue
        Get
            If _keyMapper IsNot Nothing Then key = _keyMapper.Invoke(key)
            Dim result As TValue
            ' Checked after mapping. For value-type keys this is never true, and a Nothing key
            ' yields the empty value without reaching the dictionary.
            If key Is Nothing Then
                result = _emptyValue
            ElseIf _source.TryGetValue(key, result) Then
            ElseIf _missingEntryCallback IsNot Nothing Then
                result = _missingEntryCallback.Invoke(key)
                _source.Add(key, result)
            Else
                result = Nothing
            End If
            Return result
        End Get
    End Property

End Class
End Namespace
