Imports ObroFen.Collections.Generic
Imports Xunit

Public Class StreamedTrieCore
    Inherits ObroFen.Collections.Generic.Serialization.TrieCore(Of String, ObroFen.Common.Generic.ComparerFactory(Of String), Integer)

    Public Sub New()
        MyBase.New(5, 4)
    End Sub

    Protected Overrides Function CreateInstance(defaultValue As Integer, capacity As Integer?) As ObroFen.Collections.Generic.Serialization.TrieCore(Of String, ObroFen.Common.Generic.ComparerFactory(Of String), Integer)
        Return New StreamedTrieCore()
    End Function

    Public Function Copy() As StreamedTrieCore
        Dim result As New StreamedTrieCore()
        result.Load(StreamOut(ObroFen.Common.Enums.enumContentType.unrestricted))
        Return result
    End Function

    Public Sub Load(data() As Byte)
        StreamIn(data)
    End Sub
End Class

Public Class CollectionsTests

    <Fact>
    Public Sub TrieCore_StreamsAndRefusesForeignTypes()
        Assert.NotNull(New StreamedTrieCore().Copy())
        Assert.Throws(Of System.Runtime.Serialization.SerializationException)(Sub() Call New StreamedTrieCore().Load(KnnnTests.ForeignDataSection()))
    End Sub

    <Fact>
    Public Sub RingBuffer_OverwritesOldestWhenFull()
        Dim ring As New RingBuffer(Of Integer)(3)
        For i = 1 To 4
            ring.Append(i)
        Next
        Assert.Equal(3, ring.Count)
        Assert.Equal({2, 3, 4}, ring.ToArray())
    End Sub

    <Fact>
    Public Sub BalancedTree_EnumeratesInOrder()
        Dim tree As New BalancedTree(Of Integer)()
        For Each value In {5, 1, 9, 3, 7}
            tree.Insert(value)
        Next
        Assert.Equal({1, 3, 5, 7, 9}, tree.ToArray())
    End Sub

    <Fact>
    Public Sub Trie_StoresValuesByKeyPath()
        Dim trie As New Trie(Of String, Integer)()
        trie.Value(trie.IndexOf(trie.IndexOf(-1, "a"), "b")) = 42
        Dim index = trie.TryIndexOf(trie.TryIndexOf(-1, "a"), "b")
        Assert.NotEqual(-1, index)
        Assert.Equal(42, trie.Value(index))
        Assert.Equal(-1, trie.TryIndexOf(-1, "x"))
    End Sub

    <Fact>
    Public Sub AllowNullDictionary_TakesNothingAsKey()
        Dim dict As New AllowNullDictionary(Of String, Integer)()
        dict(Nothing) = 1
        dict("a") = 2
        Assert.Equal(1, dict(Nothing))
        Assert.True(dict.Remove(CStr(Nothing)))
        Assert.Equal(2, dict.GetValueAt(0))
    End Sub

    <Fact>
    Public Sub Cache_EntryExpiresAfterLease()
        Dim cache As New ObroFen.Collections.Generic.Caching.Cache(Of String, String)(TimeSpan.FromMilliseconds(50))
        cache.Value("k") = "v"
        Dim value As String = Nothing
        Assert.NotEqual(-1, cache.TryGetValue("k", value))
        Assert.Equal("v", value)
        Global.System.Threading.Thread.Sleep(300)
        Assert.Equal(-1, cache.TryGetValue("k", value))
    End Sub

    <Fact>
    Public Sub BalancedTree_DeletesLeafBesideRedSibling()
        Dim tree As New BalancedTree(Of Integer)()
        For Each value In {1, 2, 3, 4, 5, 6}
            tree.Insert(value)
        Next
        tree.Delete(1)
        Assert.Equal({2, 3, 4, 5, 6}, tree.ToArray())
    End Sub

    <Fact>
    Public Sub Cache_WithEntryLimitEvictsTheOldestEntry()
        Dim cache As New ObroFen.Collections.Generic.Caching.Cache(Of String, String)(TimeSpan.FromMinutes(5), 2)
        cache.Value("a") = "1"
        cache.Value("b") = "2"
        cache.Value("c") = "3"
        Assert.False(cache.ContainsKey("a"))
        Assert.True(cache.ContainsKey("b"))
        Assert.True(cache.ContainsKey("c"))
    End Sub

    <Fact>
    Public Sub RingBuffer_UnPopRestoresThePoppedItem()
        Dim ring As New RingBuffer(Of Integer)(3)
        ring.Append(7)
        Assert.Equal(7, ring.Pop())
        Assert.Equal(7, ring.UnPop())
        Assert.Equal(1, ring.Count)
        Assert.Equal({7}, ring.ToArray())
    End Sub

    <Fact>
    Public Sub Trie_GrowingAfterRemovalKeepsLiveEntries()
        Dim trie As New Trie(Of String, Integer)()
        Dim a = trie.IndexOf(-1, "a")
        trie.IndexOf(-1, "b")
        trie.IndexOf(-1, "c")
        Assert.True(trie.RemoveAt(a))
        trie.Capacity = 100
        Assert.NotEqual(-1, trie.TryIndexOf(-1, "b"))
        Assert.NotEqual(-1, trie.TryIndexOf(-1, "c"))
        Assert.NotEqual(-1, trie.IndexOf(-1, "d"))
        Assert.NotEqual(-1, trie.TryIndexOf(-1, "c"))
    End Sub

    <Fact>
    Public Sub Trie_LinksKeepTheirTargetAndValues()
        Dim trie As New Trie(Of String, Integer)()
        Dim a = trie.IndexOf(-1, "a")
        trie.Value(trie.IndexOf(a, "x")) = 1
        Dim b = trie.IndexOf(-1, "b")
        Assert.True(trie.LinkTo(b, a, ObroFen.Common.Enums.enumTrieLinkedToScope.childrenOnly))
        Assert.True(trie.LinkTo(b, a, ObroFen.Common.Enums.enumTrieLinkedToScope.full))
        Assert.Equal(a, trie.GetLinkedToTrieIndex(b, ObroFen.Common.Enums.enumTrieLinkedToScope.full))
        trie.Value(b, "y") = 5
        Assert.Equal(5, trie.Value(b, "y"))
        Assert.Equal(2, trie.Copy(Function(v) v + 1).Value({"a", "x"}))
        Assert.False(trie.LinkTo(trie.IndexOf(trie.TryIndexOf(-1, "a"), "z"), a, ObroFen.Common.Enums.enumTrieLinkedToScope.full))
        Assert.True(trie.RemoveAt(a))
        For Each key In {"n1", "n2", "n3", "n4"}
            trie.IndexOf(-1, key)
        Next
        Assert.Equal(b, trie.GetLinkedToTrieIndex(b, ObroFen.Common.Enums.enumTrieLinkedToScope.full))
    End Sub

    <Fact>
    Public Sub KeyedCollection_InsertAndMoveKeepLookups()
        Dim inserted = KeyedCollection(Of String, Integer).CreateInstance(Function(i) "k" & i)
        inserted.Add(0)
        inserted.Insert(0, 3)
        inserted.Insert(0, 1)
        Assert.Equal(1, inserted.IndexOf(3))
        Assert.Equal(2, inserted.IndexOf(0))
        Dim moved = KeyedCollection(Of String, Integer).CreateInstance(Function(i) "k" & i)
        moved.Add(0)
        moved.Insert(0, 3)
        moved.Move(0, 1)
        Assert.Equal(1, moved.IndexOf(3))
        Assert.Equal(0, moved.IndexOf(0))
    End Sub

    <Fact>
    Public Sub ExtendablePropertyDescriptorCollection_FollowsAddAndRemove()
        Dim pdc As New ObroFen.ComponentModel.ExtendablePropertyDescriptorCollection(Function(name) Nothing)
        Dim pd = System.ComponentModel.TypeDescriptor.GetProperties(GetType(String))("Length")
        pdc.Add(pd)
        Assert.Same(pd, pdc("Length"))
        pdc.Remove(pd)
        Assert.Null(pdc("Length"))
    End Sub

End Class
