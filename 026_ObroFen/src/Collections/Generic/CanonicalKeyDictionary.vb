' Routes the key of each lookup, insert and removal through a caller-supplied canonicalizing
' function, then hands it to AllowNullDictionary. Keys that map to the same canonical form
' therefore share one entry. Each override only transforms the key and forwards the call, while
' the base keeps the storage and the optional value-creation callback.
Namespace Collections.Generic
Public Class CanonicalKeyDictionary(Of TKey, TValue)
    Inherits AllowNullDictionary(Of TKey, TValue)

    ''' <summary>
    ''' Must return equal results for equal inputs. For example, with a lowercasing function,
    ''' Add("ABC", v) stores under "abc" and ContainsKey("Abc") returns True.
    ''' </summary>
    Private _fnCanonicalKey As Func(Of TKey, TKey)

    Public Sub New(fnCanonicalKey As Func(Of TKey, TKey))
        Me.New(fnCanonicalKey, Nothing)
    End Sub

    Public Sub New(fnCanonicalKey As Func(Of TKey, TKey), fnCreateValueCallback As Func(Of TKey, TValue))
        MyBase.New(fnCreateValueCallback)
        Me._fnCanonicalKey = fnCanonicalKey
    End Sub

    Public Overrides Sub Add(key As TKey, value As TValue)
        MyBase.Add(_fnCanonicalKey(key), value)
    End Sub

    Public Overrides Function ContainsKey(key As TKey) As Boolean
        Return MyBase.ContainsKey(_fnCanonicalKey(key))
    End Function

    Public Overrides Property Item(key As TKey) As TValue
        Get
            Return MyBase.Item(_fnCanonicalKey(key))
        End Get
        Set(value As TValue)
            MyBase.Item(_fnCanonicalKey(key)) = value
        End Set
    End Property

    ''' <summary>
    ''' Only the key is canonicalized; the value is passed through unchanged.
    ''' </summary>
    Public Overrides Function Remove(item As Global.System.Collections.Generic.KeyValuePair(Of TKey, TValue)) As Boolean
        ' The entry is removed only when both the key and the value in item match.
        Return MyBase.Remove(New Global.System.Collections.Generic.KeyValuePair(Of TKey, TValue)(_fnCanonicalKey(item.Key), item.Value))
    End Function

    Public Overrides Function Remove(key As TKey) As Boolean
        Return MyBase.Remove(_fnCanonicalKey(key))
    End Function

    Public Overrides Function TryGetValue(key As TKey, ByRef value As TValue) As Boolean
        Return MyBase.TryGetValue(_fnCanonicalKey(key), value)
    End Function

End Class
End Namespace
