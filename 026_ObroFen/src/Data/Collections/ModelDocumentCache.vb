' Caches model documents in a three-level trie of firm, context and document-key entries, built on
' the generic Cache base with expiry and a size limit. Public members take the object's own lock
' and either walk the key path from the root or start from a context entry index, which
' AssertLevel checks is exactly one level deep. Storing a document subscribes its context to
' event-bus notifications that drop a document when it is deleted or clear its value when its key
' changes. MakeSustainable marks a context so that Clear skips it and keeps a chosen set of its
' documents free of expiry, removing all others.
Imports ObroFen.Collections.Generic.Caching
Imports ObroFen.Data.Specialized

Namespace Data.Collections
    Public Class ModelDocumentCache
        Inherits Cache(Of String, ModelDocument)

        ''' <summary>
        ''' Created lazily by Default.
        ''' </summary>
        Private Shared _default As ModelDocumentCache

        ''' <summary>
        ''' Scratch key arrays reused for two- and three-key lookups; they are filled and read only
        ''' inside SyncLock Me, so concurrent callers cannot overwrite each other's keys mid-lookup.
        ''' </summary>
        Private ReadOnly _2keys(1) As String
        Private ReadOnly _3keys(2) As String


        ''' <summary>
        ''' Entries expire after 30 minutes and at most 300 documents are kept; no comparer is
        ''' passed.
        ''' </summary>
        Public Sub New()
            MyBase.New(New TimeSpan(0, 30, 0), 300, Nothing)
        End Sub

        Public Sub New(ByVal timespan As TimeSpan)
            ' Casting Nothing to the comparer type selects the base constructor taking a time span
            ' and a comparer.
            MyBase.New(timespan, CType(Nothing, IEqualityComparer(Of String)))
        End Sub

        Public Sub New(ByVal maxDocuments As Integer)
            MyBase.New(maxDocuments, Nothing)
        End Sub

        Public Sub New(ByVal timespan As TimeSpan, ByVal maxDocuments As Integer)
            MyBase.New(timespan, maxDocuments, Nothing)
        End Sub


        ''' <summary>
        ''' Returns True only when trieIndex is valid and sits exactly level steps below a root.
        ''' With level 1, a context entry steps to its firm (level 0), then reaches -1 and returns
        ''' True; a firm reaches -1 with level still 1, and a document reaches it with level -1, so
        ''' both give False.
        ''' </summary>
        Protected Function AssertLevel(ByVal trieIndex As Integer, ByVal level As Integer) As Boolean
            If CheckTrieIndex(trieIndex) Then
                Do
                    trieIndex = _entries(trieIndex).ParentEntryIndex
                    If trieIndex = -1 Then
                        Return level = 0
                    End If
                    level -= 1
                Loop
            End If
            Return False
        End Function

        ''' <summary>
        ''' Removes the documents of every context returned by GetGeneration(1), except sustainable
        ''' ones whose Register has its sign bit set; the firm and context entries themselves
        ''' remain.
        ''' </summary>
        Public Overrides Sub Clear()
            SyncLock Me
                Dim trieIndex As Integer
                Dim e As IEnumerator(Of Integer) = GetGeneration(1).GetEnumerator
                Try
                    Do While e.MoveNext
                        trieIndex = e.Current
                        If _entries(trieIndex).Register > -1 Then
                            ClearCore(trieIndex)
                        End If
                    Loop
                Finally
                    If e IsNot Nothing Then
                        e.Dispose()
                    End If
                End Try
            End SyncLock
        End Sub

        ''' <summary>
        ''' A negative index means the whole cache; otherwise all children of the given entry are
        ''' removed, whether or not it is sustainable.
        ''' </summary>
        Public Overrides Sub Clear(ByVal parentTrieIndex As Integer)
            If parentTrieIndex < 0 Then
                Clear()
            Else
                SyncLock Me
                    If CheckParentTrieIndex(parentTrieIndex) Then
                        ClearCore(parentTrieIndex)
                    End If
                End SyncLock
            End If
        End Sub

        Private Sub ClearCore(ByVal parentTrieIndex As Integer)
            ' The next sibling is read before removal because RemoveAtCore overwrites a freed
            ' document entry with a free-list entry.
            Dim tableTrieIndex As Integer = _entries(parentTrieIndex).FirstChildEntryIndex
            Dim nextTrieIndex As Integer
            Do While tableTrieIndex > -1
                nextTrieIndex = _entries(tableTrieIndex).NextSiblingEntryIndex
                RemoveAtCore(tableTrieIndex)
                tableTrieIndex = nextTrieIndex
            Loop
        End Sub

        Public Shared ReadOnly Property [Default] As ModelDocumentCache
            Get
                If _default Is Nothing Then
                    ' If threads race, CompareExchange publishes only the first instance; a losing
                    ' thread's new instance is discarded and the published one is returned.
                    System.Threading.Interlocked.CompareExchange(_default, New ModelDocumentCache, Nothing)
                End If
                Return _default
            End Get
        End Property

        ''' <summary>
        ''' Returns the document's slot index, or -1 with value untouched when contextTrieIndex is
        ''' not a context entry. IndexOfCore yields a slot even for a key not yet stored, as the
        ''' Value setters rely on, so value can come back Nothing with a valid index.
        ''' </summary>
        Public Function [GetValue](ByVal contextTrieIndex As Integer _
                                   , ByVal pKey As String _
                                   , ByRef value As ModelDocument) As Integer
            SyncLock Me
                If AssertLevel(contextTrieIndex, 1) Then
                    [GetValue] = IndexOfCore(contextTrieIndex, pKey, True)
                    value = _entries([GetValue]).Value
                Else
                    [GetValue] = -1
                End If
            End SyncLock
        End Function

        Public Function [GetValue](ByVal contextTrieIndex As Integer _
                                   , ByVal pKey As String _
                                   , ByVal hashCode As Integer _
                                   , ByRef value As ModelDocument) As Integer
            SyncLock Me
                If AssertLevel(contextTrieIndex, 1) Then
                    [GetValue] = IndexOfCore(contextTrieIndex, pKey, hashCode, True)
                    value = _entries([GetValue]).Value
                Else
                    [GetValue] = -1
                End If
            End SyncLock
        End Function

        ''' <summary>
        ''' Walks firm, context and key from the root in one call, using the shared three-key array.
        ''' </summary>
        Public Function [GetValue](ByVal firm As String _
                                   , ByVal context As String _
                                   , ByVal pKey As String _
                                   , ByRef value As ModelDocument) As Integer
            SyncLock Me
                _3keys(0) = firm
                _3keys(1) = context
                _3keys(2) = pKey
                Dim firmTrieIndex As Integer = -1
                [GetValue] = IndexOfCore(firmTrieIndex, _3keys, True)
                value = _entries([GetValue]).Value
            End SyncLock
        End Function

        Public Overloads Function IndexOf(ByVal firm As String) As Integer
            SyncLock Me
                IndexOf = IndexOfCore(-1, firm, False)
            End SyncLock
        End Function

        ''' <summary>
        ''' The firm index found at the root is fed straight into the context lookup.
        ''' </summary>
        Public Overloads Function IndexOf(ByVal firm As String _
                                          , ByVal context As String) As Integer
            SyncLock Me
                IndexOf = IndexOfCore(IndexOfCore(-1, firm, False), context, False)
            End SyncLock
        End Function

        ''' <summary>
        ''' Gives -1 when the starting index is not a context entry.
        ''' </summary>
        Public Overloads Function IndexOf(ByVal contextTrieIndex As Integer _
                                          , ByVal pKey As String) As Integer
            SyncLock Me
                IndexOf = If(AssertLevel(contextTrieIndex, 1), _
                             IndexOfCore(contextTrieIndex, pKey, False), _
                             -1)
            End SyncLock
        End Function

        Public Overloads Function IndexOf(ByVal firm As String _
                                          , ByVal context As String _
                                          , ByVal pKey As String) As Integer
            SyncLock Me
                _3keys(0) = firm
                _3keys(1) = context
                _3keys(2) = pKey
                Dim firmTrieIndex As Integer = -1
                IndexOf = IndexOfCore(firmTrieIndex, _3keys, False)
            End SyncLock
        End Function

        ''' <summary>
        ''' True for a context entry whose Register is negative, which MakeSustainable sets by
        ''' OR-ing in Integer.MinValue.
        ''' </summary>
        Default Public ReadOnly Property IsSustainable(ByVal contextTrieIndex As Integer) As Boolean
            Get
                SyncLock Me
                    Return AssertLevel(contextTrieIndex, 1) AndAlso _entries(contextTrieIndex).Register < 0
                End SyncLock
            End Get
        End Property

        ''' <summary>
        ''' Marks the context sustainable and reduces its documents to exactly pKeys. Bit 30 of a
        ''' document's Register temporarily marks each wanted key; the child walk then clears that
        ''' bit on marked entries and removes the rest. For example, with stored A and B and pKeys
        ''' {B, C}, B and C end up present and unmarked while A is removed. With pKeys Nothing every
        ''' document of the context is removed.
        ''' </summary>
        Public Shadows Sub MakeSustainable(ByVal contextTrieIndex As Integer, ByVal pKeys As IEnumerable(Of String))
            Dim childTrieIndex As Integer
            SyncLock Me
                If AssertLevel(contextTrieIndex, 1) Then
                    ' Only a context not yet sustainable subscribes and gets the sign bit, so
                    ' repeated calls leave it set and subscribe once.
                    If _entries(contextTrieIndex).Register >= 0 Then
                        StartNotification(contextTrieIndex)
                        _entries(contextTrieIndex).Register = _entries(contextTrieIndex).Register Or Integer.MinValue
                    End If
                    If pKeys Is Nothing Then
                        ClearCore(contextTrieIndex)
                    Else
                        Dim docTrieIndex As Integer
                        For Each pKey As String In pKeys
                            docTrieIndex = IndexOfCore(contextTrieIndex, pKey, False)
                            ' Wanted documents lose their lifetime limit, so they do not expire.
                            CancelLifetimeLimitation(docTrieIndex, True)
                            _entries(docTrieIndex).Register = _entries(docTrieIndex).Register Or 1 << 30
                        Next pKey
                        childTrieIndex = _entries(contextTrieIndex).FirstChildEntryIndex
                        Do While childTrieIndex > -1
                            If (_entries(childTrieIndex).Register And (1 << 30)) = 1 << 30 Then
                                _entries(childTrieIndex).Register = _entries(childTrieIndex).Register Xor 1 << 30
                                childTrieIndex = _entries(childTrieIndex).NextSiblingEntryIndex
                            Else
                                ' The sibling is read before the entry is removed and overwritten.
                                Dim nextTrieIndex As Integer = _entries(childTrieIndex).NextSiblingEntryIndex
                                RemoveAtCore(childTrieIndex)
                                childTrieIndex = nextTrieIndex
                            End If
                        Loop
                    End If
                End If
            End SyncLock
        End Sub

        Public Shadows Sub MakeSustainable(ByVal contextTrieIndex As Integer, ByVal dtPKeys As DataTable)
            ' A Nothing or multi-column table yields an empty sequence rather than Nothing, so
            ' every document of the context is then removed.
            MakeSustainable(contextTrieIndex, GetPKeys(dtPKeys))
        End Sub

        ''' <summary>
        ''' Removes an entry and everything below it using an explicit stack of (index, level) pairs
        ''' instead of recursion. The start level is 0, 1 or 2 from the parent chain, and children
        ''' get one more, capped at 2. Only level-2 documents are freed and put on the free list;
        ''' firms and contexts are walked but kept, which is how removing a context empties it.
        ''' Example: for a context with D1 and D2, the context is popped and kept, D1 is freed and
        ''' pushes D2, D2 is freed, and True is returned.
        ''' </summary>
        Protected Overrides Function RemoveAtCore(ByVal trieIndex As Integer) As Boolean
            Dim firstGenerationRemoved As Boolean = True
            Dim level As Integer
            If CheckTrieIndex(trieIndex) Then
                ' Captured before any removal, so every bucket index is computed against the same
                ' table size.
                Dim maxTrieIndex As Integer = _entries.Length
                Dim parentTrieIndex As Integer = _entries(trieIndex).ParentEntryIndex
                Dim pendingEntries As New Stack(Of ValueTuple(Of Integer, Integer))
                Dim trieIndexItem As ValueTuple(Of Integer, Integer)
                level = If(parentTrieIndex = -1, 0, _
                         If(_entries(parentTrieIndex).ParentEntryIndex = -1, 1, _
                                                                             2))
                pendingEntries.Push(New ValueTuple(Of Integer, Integer)(trieIndex, level))
                Do While pendingEntries.Count <> 0
                    trieIndexItem = pendingEntries.Pop
                    level = trieIndexItem.Item2
                    trieIndex = trieIndexItem.Item1
                    If CheckTrieIndex(trieIndex) Then
                        ' A copy of the entry is kept, so its child and sibling links stay
                        ' readable after the slot is overwritten below.
                        Dim trieEntry As ModelDocumentCache.Entry = _entries(trieIndex)
                        Dim bucketIndex As Integer = GetBucketIndex(trieEntry.HashCode, _
                                                                    trieEntry.ParentEntryIndex, _
                                                                    maxTrieIndex)
                        If trieEntry.FirstChildEntryIndex > -1 Then
                            pendingEntries.Push(New ValueTuple(Of Integer, Integer)(trieEntry.FirstChildEntryIndex, If(level = 2, 2, level + 1)))
                        End If
                        If level = 2 Then
                            Free(trieIndex, bucketIndex, True, firstGenerationRemoved)
                            _entries(trieIndex) = New Entry(_nextFreeEntryIndex)
                            _nextFreeEntryIndex = trieIndex
                            _count -= 1
                        End If
                        ' The starting entry's siblings are skipped so that only its subtree is
                        ' removed; every later entry pushes its next sibling.
                        If firstGenerationRemoved Then
                            firstGenerationRemoved = False
                        ElseIf trieEntry.NextSiblingEntryIndex <> -1 Then
                            pendingEntries.Push(New ValueTuple(Of Integer, Integer)(trieEntry.NextSiblingEntryIndex, trieIndexItem.Item2))
                        End If
                    End If
                Loop
            End If
            ' Reports whether the last processed entry was a document; after a failed index check
            ' level is still 0, giving False.
            Return level = 2
        End Function

        Public Overrides Sub RenewLeaseTime(ByVal trieIndex As Integer)
            SyncLock Me
                ' Context entries are skipped; firms and documents have their lease renewed.
                If CheckTrieIndex(trieIndex) AndAlso Not AssertLevel(trieIndex, 1) Then
                    RenewLeaseTimeCore(trieIndex)
                End If
            End SyncLock
        End Sub

        ''' <summary>
        ''' Creates the context's lifetime info once, holding a NotificationStruct that subscribes
        ''' to the event bus; later calls find LTI set and do nothing.
        ''' </summary>
        Private Sub StartNotification(ByVal contextTrieIndex As Integer)
            If _entries(contextTrieIndex).LTI Is Nothing Then
                _entries(contextTrieIndex).LTI = New Common.Generic.LifetimeInfo(Of NotificationStruct)( _
                                           New NotificationStruct(Me, contextTrieIndex), _
                                           Date.UtcNow, _
                                           Nothing)
            End If
        End Sub

        ''' <summary>
        ''' Key renaming through the base API is refused in every overload; cached keys change only
        ''' through PKeyChanged notifications.
        ''' </summary>
        Public Overrides Function Transcode(ByVal oldKey As String, ByVal newKey As String) As Boolean
            Return False
        End Function

        Public Overrides Function Transcode(ByVal parentTrieIndex As Integer, ByVal oldKey As String, ByVal newKey As String) As Boolean
            Return False
        End Function

        Public Overrides Function Transcode(ByVal trieIndex As Integer, ByVal newKey As String) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Unlike GetValue, this uses TryIndexOfCore, so a missing key gives -1 and leaves value
        ''' untouched.
        ''' </summary>
        Public Shadows Function TryGetValue(ByVal contextTrieIndex As Integer _
                                            , ByVal pKey As String _
                                            , ByRef value As ModelDocument) As Integer
            SyncLock Me
                If AssertLevel(contextTrieIndex, 1) Then
                    TryGetValue = TryIndexOfCore(contextTrieIndex, pKey, True)
                    If TryGetValue > -1 Then
                        value = _entries(TryGetValue).Value
                    End If
                Else
                    TryGetValue = -1
                End If
            End SyncLock
        End Function

        Public Shadows Function TryGetValue(ByVal contextTrieIndex As Integer _
                                            , ByVal pKey As String _
                                            , ByVal hashCode As Integer _
                                            , ByRef value As ModelDocument) As Integer
            SyncLock Me
                If AssertLevel(contextTrieIndex, 1) Then
                    TryGetValue = TryIndexOfCore(contextTrieIndex, pKey, hashCode, True)
                    If TryGetValue > -1 Then
                        value = _entries(TryGetValue).Value
                    End If
                Else
                    TryGetValue = -1
                End If
            End SyncLock
        End Function

        Public Shadows Function TryGetValue(ByVal firm As String _
                                            , ByVal context As String _
                                            , ByVal pKey As String _
                                            , ByRef value As ModelDocument) As Integer
            SyncLock Me
                _3keys(0) = firm
                _3keys(1) = context
                _3keys(2) = pKey
                TryGetValue = TryIndexOfCore(-1, _3keys, True)
                If TryGetValue > -1 Then
                    value = _entries(TryGetValue).Value
                End If
            End SyncLock
        End Function

        ''' <summary>
        ''' The getter returns Nothing for a missing key or a non-context index. The setter removes
        ''' the document when given Nothing; otherwise it stores the document and makes the context
        ''' listen for notifications. The document is observed only while the context's Register is
        ''' positive, so documents of a sustainable context, whose Register is negative, are not.
        ''' </summary>
        Public Overloads Property Value(ByVal contextTrieIndex As Integer, ByVal pKey As String) As ModelDocument
            Get
                SyncLock Me
                    Dim docTrieIndex As Integer = If(AssertLevel(contextTrieIndex, 1), _
                                                     TryIndexOfCore(contextTrieIndex, pKey, True), _
                                                     -1)
                    Return If(docTrieIndex = -1 _
                              , Nothing _
                              , _entries(docTrieIndex).Value)
                End SyncLock
            End Get
            Set(value As ModelDocument)
                SyncLock Me
                    If AssertLevel(contextTrieIndex, 1) Then
                        If value Is Nothing Then
                            Dim docTrieIndex As Integer = TryIndexOfCore(contextTrieIndex, pKey, False)
                            If docTrieIndex > -1 Then
                                RemoveAtCore(docTrieIndex)
                            End If
                        Else
                            Dim docTrieIndex As Integer = IndexOfCore(contextTrieIndex, pKey, False)
                            StartNotification(contextTrieIndex)
                            _entries(docTrieIndex).Value = value
                            If _entries(contextTrieIndex).Register > 0 Then
                                ObserveCore(docTrieIndex) = True
                            End If
                        End If
                    End If
                End SyncLock
            End Set
        End Property

        ''' <summary>
        ''' Same rules as the overload above, with a precomputed hash code passed to the lookups.
        ''' </summary>
        Public Overloads Property Value(ByVal contextTrieIndex As Integer, ByVal pKey As String, ByVal hashCode As Integer) As ModelDocument
            Get
                SyncLock Me
                    Dim docTrieIndex As Integer = If(AssertLevel(contextTrieIndex, 1), _
                                                     TryIndexOfCore(contextTrieIndex, pKey, hashCode, True), _
                                                     -1)
                    Return If(docTrieIndex = -1 _
                              , Nothing _
                              , _entries(docTrieIndex).Value)
                End SyncLock
            End Get
            Set(value As ModelDocument)
                SyncLock Me
                    If AssertLevel(contextTrieIndex, 1) Then
                        If value Is Nothing Then
                            Dim docTrieIndex As Integer = TryIndexOfCore(contextTrieIndex, pKey, hashCode, False)
                            If docTrieIndex > -1 Then
                                RemoveAtCore(docTrieIndex)
                            End If
                        Else
                            Dim docTrieIndex As Integer = IndexOfCore(contextTrieIndex, pKey, hashCode, False)
                            StartNotification(contextTrieIndex)
                            _entries(docTrieIndex).Value = value
                            If _entries(contextTrieIndex).Register > 0 Then
                                ObserveCore(docTrieIndex) = True
                            End If
                        End If
                    End If
                End SyncLock
            End Set
        End Property

        Public Overloads Property Value(ByVal firm As String, ByVal context As String, ByVal pKey As String) As ModelDocument
            Get
                SyncLock Me
                    _3keys(0) = firm
                    _3keys(1) = context
                    _3keys(2) = pKey
                    Dim docTrieIndex As Integer = TryIndexOfCore(-1, _3keys, True)
                    Return If(docTrieIndex = -1 _
                              , Nothing _
                              , _entries(docTrieIndex).Value)
                End SyncLock
            End Get
            Set(ByVal value As ModelDocument)
                ' Resolves firm and context without the key and returns quietly when that path
                ' gives -1; this setter subscribes before obtaining the document slot.
                SyncLock Me
                    _2keys(0) = firm
                    _2keys(1) = context
                    Dim containerTrieIndex As Integer = -1
                    Dim contextTrieIndex As Integer = IndexOfCore(containerTrieIndex, _2keys, False)
                    Dim docTrieIndex As Integer
                    If contextTrieIndex = -1 Then
                        Return
                    End If

                    If value Is Nothing Then
                        docTrieIndex = TryIndexOfCore(contextTrieIndex, pKey, False)
                        If docTrieIndex > -1 Then
                            RemoveAtCore(docTrieIndex)
                        End If
                    Else
                        StartNotification(contextTrieIndex)
                        docTrieIndex = IndexOfCore(contextTrieIndex, pKey, False)
                        _entries(docTrieIndex).Value = value
                        If _entries(contextTrieIndex).Register > 0 Then
                            ObserveCore(docTrieIndex) = True
                        End If
                    End If
                End SyncLock
            End Set
        End Property

        ''' <summary>
        ''' Binds one context entry to the event bus. The delegate is kept in a field and the struct
        ''' lives in the context's lifetime info, so it stays referenced while that entry keeps it.
        ''' </summary>
        Private Structure NotificationStruct
            Private ReadOnly _cache As ModelDocumentCache
            Private ReadOnly _contextTrieIndex As Integer
            Private ReadOnly _onNotification As Func(Of Lib04.EventBus.EventArgs, Lib04.Common.Enums.Enums.enumEventBusListenerResult)

            Public Sub New(ByVal cache As ModelDocumentCache, ByVal contextTrieIndex As Integer)
                Dim entries As ModelDocumentCache.Entry() = cache._entries
                ' Requires a context-level index, since the firm key is read from its parent
                ' entry.
                Dim firm As String = entries(entries(contextTrieIndex).ParentEntryIndex).Key
                Dim [context] As String = entries(contextTrieIndex).Key
                _cache = cache
                _contextTrieIndex = contextTrieIndex
                _onNotification = AddressOf OnNotification
                ' Listens for PKeyChanged and DocumentDeleted events for this firm and context,
                ' passing "*" in the key position.
                Lib04.EventBus.WeakListener.CreateInstance(_onNotification, _
                                                           firm, _
                                                           [context], _
                                                           "*", _
                                                           New Lib04.Common.Enums.Enums.enumEventBusAction() { _
                                                               Lib04.Common.Enums.Enums.enumEventBusAction.PKeyChanged, _
                                                               Lib04.Common.Enums.Enums.enumEventBusAction.DocumentDeleted}, _
                                                           New String() {})
            End Sub

            Private Function OnNotification(ByVal e As Lib04.EventBus.EventArgs) As Lib04.Common.Enums.Enums.enumEventBusListenerResult
                ' Takes the cache's own lock, the same one the public members take, so trie
                ' updates from notifications never interleave with them.
                SyncLock _cache
                    Select Case e.Action
                        Case Lib04.Common.Enums.Enums.enumEventBusAction.DocumentDeleted
                            ' A deleted document is dropped if cached; keys not in the cache are
                            ' ignored.
                            Dim trieIndex = _cache.TryIndexOfCore(_contextTrieIndex, e.PKey, False)
                            If trieIndex > -1 Then
                                _cache.RemoveAtCore(trieIndex)
                            End If

                        Case Lib04.Common.Enums.Enums.enumEventBusAction.PKeyChanged
                            Dim th As Date?
                            Dim trieIndex As Integer
                            ' An empty or unchanged new key keeps the old key's slot, and an empty
                            ' old key uses the new key's slot. A real rename removes the old entry
                            ' and moves its expiration time onto the new key's slot. In every case
                            ' the value is then cleared, so the next read finds no document under
                            ' the current key.
                            If String.IsNullOrEmpty(e.NewPKey) OrElse e.NewPKey.Equals(e.PKey) Then
                                trieIndex = _cache.IndexOfCore(_contextTrieIndex, e.PKey, False)
                            ElseIf String.IsNullOrEmpty(e.PKey) Then
                                trieIndex = _cache.IndexOfCore(_contextTrieIndex, e.NewPKey, False)
                            Else
                                trieIndex = _cache.TryIndexOfCore(_contextTrieIndex, e.PKey, False)
                                If trieIndex > -1 Then
                                    ' The expiration is captured before RemoveAtCore frees the
                                    ' entry.
                                    th = _cache._entries(trieIndex).LTI?.ExpirationDateUtc
                                    _cache.RemoveAtCore(trieIndex)
                                End If
                                trieIndex = _cache.IndexOfCore(_contextTrieIndex, e.NewPKey, False)
                                If th.HasValue Then
                                    _cache._entries(trieIndex).LTI = _cache.CreateLifetimeInfo(trieIndex, th.Value)
                                End If
                            End If
                            _cache._entries(trieIndex).Value = Nothing

                    End Select
                End SyncLock
                ' The listener never unsubscribes itself.
                Return Lib04.Common.Enums.Enums.enumEventBusListenerResult.ContinueListening
            End Function

        End Structure

        ''' <summary>
        ''' Yields each row's value from the single column; a table that is Nothing or has other
        ''' than one column yields nothing.
        ''' </summary>
        Private Iterator Function GetPKeys(ByVal dtPKeys As DataTable) As IEnumerable(Of String)
            If dtPKeys IsNot Nothing _
               AndAlso dtPKeys.Columns.Count = 1 Then
                Dim column As DataColumn = dtPKeys.Columns(0)
                Dim rows As IEnumerator = dtPKeys.Rows.GetEnumerator
                Try
                    Do While rows.MoveNext
                        Dim row As DataRow = CType(rows.Current, DataRow)
                        Yield Common.CommonFunctions.NVL(Of String)(row, column, Nothing, DataRowVersion.Default)
                    Loop
                Finally
                    If rows IsNot Nothing Then
                        ' The row enumerator is disposed only when it implements IDisposable.
                        TryCast(rows, IDisposable)?.Dispose()
                    End If
                End Try
            End If
        End Function

    End Class

End Namespace
