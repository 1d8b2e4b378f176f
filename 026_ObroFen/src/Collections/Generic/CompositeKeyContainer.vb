' Abstract two-level lookup that maps a first part to a second-level dictionary and a second part
' to a key. Both levels are created on demand through AllowNullDictionary callbacks, with
' CreateCompositeKey supplying the key for a new pair. GetCompositeKey locks the first-level
' dictionary, so calls on one container run one at a time.
Namespace Collections.Generic
Public MustInherit Class CompositeKeyContainer(Of T1, T2, TCompositeKey)

    Protected _comparer2 As Global.System.Collections.Generic.IEqualityComparer(Of T2)
    Private _values As AllowNullDictionary(Of T1, AllowNullDictionary(Of T2, TCompositeKey))

    Private Function CreateSecondLevel(ByVal key1 As T1) As AllowNullDictionary(Of T2, TCompositeKey)
        ' The lambda captures key1, so each second-level dictionary builds keys with its own first
        ' part; _comparer2 is read when the level is created.
        Return New AllowNullDictionary(Of T2, TCompositeKey)(_comparer2, Function(key2 As T2) CreateCompositeKey(key1, key2))
    End Function

    Public Function GetCompositeKey(ByVal part1 As T1, ByVal part2 As T2) As TCompositeKey
        SyncLock _values
            Return _values(part1)(part2)
        End SyncLock
    End Function

    Protected MustOverride Function CreateCompositeKey(ByVal key1 As T1, ByVal key2 As T2) As TCompositeKey

    Protected Sub New()
        _values = New AllowNullDictionary(Of T1, AllowNullDictionary(Of T2, TCompositeKey))(AddressOf CreateSecondLevel)
    End Sub
    Protected Sub New(ByVal comparer1 As Global.System.Collections.Generic.IEqualityComparer(Of T1), ByVal comparer2 As Global.System.Collections.Generic.IEqualityComparer(Of T2))
        _comparer2 = comparer2
        _values = New AllowNullDictionary(Of T1, AllowNullDictionary(Of T2, TCompositeKey))(comparer1, AddressOf CreateSecondLevel)
    End Sub

End Class
End Namespace
