Namespace Collections.Generic.Specialized
    Partial Public Class Trie(Of TValue)
        ''' <summary>
        ''' A negative index means the root; a linked parent yields its target's children.
        ''' </summary>
        Public Iterator Function GetChildren(ByVal parentTrieIndex As Integer) As IEnumerable(Of Integer)
            ' Any negative index starts at the root's first child. Otherwise the start is the
            ' parent entry's FirstChildEntryIndex when CheckParentTrieIndex returns True, and -1
            ' when it returns False, which makes the loop below yield nothing.
            Dim childEntryIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))
            ' Any negative index ends the walk, so a start of -1 or lower yields nothing. Each
            ' step follows NextSiblingEntryIndex, so children come out in the order of the sibling
            ' list.
            While childEntryIndex >= 0
                Yield childEntryIndex
                childEntryIndex = _entries(childEntryIndex).NextSiblingEntryIndex
            End While
        End Function

        ''' <summary>
        ''' Exit Function before the Yield gives an empty sequence; the Yield only makes this an
        ''' iterator.
        ''' </summary>
        Private Shared Iterator Function GetDescendantsEmpty() As IEnumerable(Of Integer)
            Exit Function
            Yield Nothing
        End Function

        ''' <summary>
        ''' Yields the given entry, its following siblings and all their descendants, each node
        ''' after its children. The stack holds nodes whose children are being walked; a popped one
        ''' clears descend so its children are not entered again.
        ''' </summary>
        Private Iterator Function GetDescendantsPostOrder(ByVal entryIndex As Integer) As IEnumerable(Of Integer)
            ' Holds the ancestors whose child chains are in progress. The top is the parent of the
            ' chain being walked, so popping it climbs one level once that chain ends.
            Dim descendants As New Stack(Of Integer)()
            ' True means the current entry's subtree has not been entered yet. It starts True, so
            ' the starting entry first sinks to its deepest first descendant before anything is
            ' yielded.
            Dim descend As Boolean = True

            Do
                If descend Then
                    ' Follows first children down until an entry without children is reached; that
                    ' leaf is the next entry to yield. Example: A with child B, and B with child
                    ' D, pushes A then B and stops at D.
                    Do
                        ' A linked node walks its target's children but is pushed itself, so it is
                        ' yielded after them.
                        If _entries(entryIndex).FirstChildEntryIndex < -1 Then
                            Dim linkedToEntryIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)

                            ' When the target has no children, the code falls through to the check
                            ' below. That check fails for the linked entry's own
                            ' FirstChildEntryIndex, which is below -1, so the linked entry is
                            ' yielded like a leaf.
                            If _entries(linkedToEntryIndex).FirstChildEntryIndex > -1 Then
                                descendants.Push(entryIndex)
                                entryIndex = _entries(linkedToEntryIndex).FirstChildEntryIndex
                                Continue Do
                            End If
                        End If

                        ' An ordinary entry with children is saved as an ancestor and replaced by
                        ' its first child. A FirstChildEntryIndex of -1, or a linked entry whose
                        ' target is childless, ends the descent.
                        If _entries(entryIndex).FirstChildEntryIndex > -1 Then
                            descendants.Push(entryIndex)
                            entryIndex = _entries(entryIndex).FirstChildEntryIndex
                        Else
                            Exit Do
                        End If
                    Loop
                End If

                ' Reached either with a leaf after descending or with a popped ancestor whose
                ' children are all done. Tracing A with children B and C, where B has child D, the
                ' order is D, B, C, A.
                Yield entryIndex

                ' A sibling is a fresh subtree, so descend is set again. Only when the chain is
                ' used up does the walk climb to the saved parent, which is then yielded without
                ' re-entering its children.
                If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then
                    entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                    descend = True
                ElseIf descendants.Count <> 0 Then
                    entryIndex = descendants.Pop
                    descend = False
                Else
                    ' The stack is empty and the last chain has no sibling left, so every pushed
                    ' ancestor and the starting entry's sibling chain have been yielded.
                    Exit Function
                End If
            Loop
        End Function

        ''' <summary>
        ''' The next sibling is pushed before the first child, so a node's subtree is finished
        ''' before its sibling is popped.
        ''' </summary>
        Private Iterator Function GetDescendantsPreOrder(ByVal entryIndex As Integer) As IEnumerable(Of Integer)
            ' Holds entries still to be yielded. Because a stack is last-in first-out, a child
            ' pushed after its sibling is popped first, giving depth-first order.
            Dim descendants As New Stack(Of Integer)()

            descendants.Push(entryIndex)
            Do While descendants.Count <> 0
                entryIndex = descendants.Pop
                ' Each entry is yielded when popped, before any of its descendants. Tracing A with
                ' children B and C, where B has child D: A is popped, then B (pushing C and D),
                ' then D, then C, giving A, B, D, C.
                Yield entryIndex

                If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then descendants.Push(_entries(entryIndex).NextSiblingEntryIndex)
                ' entryIndex switches to the target only after the sibling was pushed, so the
                ' sibling stays the linked node's own.
                If _entries(entryIndex).FirstChildEntryIndex < -1 Then entryIndex = GetLinkedToParentTrieIndex(entryIndex)
                ' Only the first child is pushed. The rest of its chain is reached later, through
                ' the NextSiblingEntryIndex push above, when that child is popped.
                If _entries(entryIndex).FirstChildEntryIndex > -1 Then descendants.Push(_entries(entryIndex).FirstChildEntryIndex)
            Loop
        End Function

        ''' <summary>
        ''' Each queued index starts a sibling chain, and the whole chain is yielded before the next
        ''' generation begins.
        ''' </summary>
        Private Iterator Function GetDescendantsTraverse(ByVal entryIndex As Integer) As IEnumerable(Of Integer)
            ' Queue of chain heads for the level now being yielded. Each head is the first child
            ' of some entry in the level above.
            Dim generation As New Queue(Of Integer)
            ' Collects chain heads for the next level while the current level is yielded. It
            ' replaces generation once the current level is drained.
            Dim children As Queue(Of Integer)

            ' The starting entry heads the first chain, so its following siblings are yielded as
            ' part of the first level.
            generation.Enqueue(entryIndex)
            Do While generation.Count <> 0
                children = New Queue(Of Integer)

                Do
                    entryIndex = generation.Dequeue()

                    ' The whole sibling chain of the dequeued head is yielded here. A head of -1
                    ' or lower is skipped without yielding.
                    Do While entryIndex > -1
                        Yield entryIndex

                        ' For a linked entry, the target's first child is queued instead of the
                        ' entry's own, so the target's children are listed one level below the
                        ' linked entry.
                        If _entries(entryIndex).FirstChildEntryIndex < -1 Then
                            Dim linkedToEntryIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)
                            If _entries(linkedToEntryIndex).FirstChildEntryIndex > -1 Then children.Enqueue(_entries(linkedToEntryIndex).FirstChildEntryIndex)
                        ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then
                            children.Enqueue(_entries(entryIndex).FirstChildEntryIndex)
                        End If

                        entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                    Loop
                Loop While generation.Count <> 0

                ' If no entry in this level had children, children is empty and the outer loop
                ' ends. Example: A with children B and C, where B has child D, yields A, then B
                ' and C, then D.
                generation = children
            Loop
        End Function

        ''' <summary>
        ''' Level 0 is the root's children, and each level down follows links. A negative level
        ''' yields only -1, the root.
        ''' </summary>
        Public Iterator Function GetGeneration(ByVal level As Integer) As IEnumerable(Of Integer)
            ' Levels are counted from the root's children. Level 0 yields every entry in the
            ' root's child chain, and level 1 yields the children of those entries.
            If 0 <= level Then
                Dim currentLevel As Integer = 0
                Dim entryIndex As Integer = _root.FirstChildEntryIndex
                Dim generation As New Queue(Of Integer)
                Dim children As Queue(Of Integer)

                ' An empty root queues -1, which is skipped, so nothing is yielded.
                generation.Enqueue(entryIndex)
                Do While generation.Count <> 0
                    ' Levels above the requested one are only expanded, never yielded. Each pass
                    ' swaps in the next level's chain heads and raises currentLevel by one.
                    If currentLevel <> level Then
                        children = New Queue(Of Integer)

                        Do While generation.Count <> 0
                            entryIndex = generation.Dequeue()

                            Do While entryIndex <> -1
                                ' For every entry in each dequeued chain, only its first child, or
                                ' its link target's first child, is queued, as the head of a new
                                ' chain.
                                If _entries(entryIndex).FirstChildEntryIndex < -1 Then
                                    Dim linkedToEntryIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)
                                    If _entries(linkedToEntryIndex).FirstChildEntryIndex >= 0 Then children.Enqueue(_entries(linkedToEntryIndex).FirstChildEntryIndex)
                                ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then
                                    children.Enqueue(_entries(entryIndex).FirstChildEntryIndex)
                                End If

                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop

                        generation = children
                        ' If the level is deeper than the trie, children ends up empty on some
                        ' pass, and the outer loop stops with nothing yielded.
                        currentLevel += 1
                    Else
                        ' Example for level 1, with root children A and B where A has children C
                        ' and D: the pass at level 0 queues C, then this branch yields C and D.
                        ' Draining generation here also ends the outer loop.
                        Do While generation.Count <> 0
                            entryIndex = generation.Dequeue()

                            Do While entryIndex <> -1
                                Yield entryIndex
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop
                    End If
                Loop
            Else
                Yield -1
            End If
        End Function

        ''' <summary>
        ''' Same walk as GetGeneration, but a negative level yields nothing. Each pair holds the
        ''' node's own Value, not its link target's.
        ''' </summary>
        Public Iterator Function GetGenerationItems(ByVal level As Integer) As IEnumerable(Of KeyValuePair(Of Integer, TValue))
            If 0 <= level Then
                Dim currentLevel As Integer = 0
                Dim entryIndex As Integer = _root.FirstChildEntryIndex
                Dim generation As New Queue(Of Integer)
                Dim children As Queue(Of Integer)

                generation.Enqueue(entryIndex)
                Do While generation.Count <> 0
                    If currentLevel <> level Then
                        children = New Queue(Of Integer)

                        Do While generation.Count <> 0
                            entryIndex = generation.Dequeue()

                            Do While entryIndex <> -1
                                If _entries(entryIndex).FirstChildEntryIndex < -1 Then
                                    Dim linkedToEntryIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)
                                    ' Children of a link target are queued as if they were the
                                    ' linked entry's own, so they count as one level below the
                                    ' linked entry.
                                    If _entries(linkedToEntryIndex).FirstChildEntryIndex >= 0 Then children.Enqueue(_entries(linkedToEntryIndex).FirstChildEntryIndex)
                                ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then
                                    children.Enqueue(_entries(entryIndex).FirstChildEntryIndex)
                                End If

                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop

                        generation = children
                        ' currentLevel rises by exactly one per pass, so the expanding passes
                        ' cover levels 0 through level - 1 before the yielding branch runs.
                        currentLevel += 1
                    Else
                        Do While generation.Count <> 0
                            entryIndex = generation.Dequeue()

                            Do While entryIndex <> -1
                                ' One pair is built by ToKeyValuePair for each entry in each chain
                                ' of the requested level, in queue order.
                                Yield _entries(entryIndex).ToKeyValuePair()
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop
                    End If
                Loop
            End If
        End Function

        ''' <summary>
        ''' Same walk as GetGenerationItems, yielding keys.
        ''' </summary>
        Public Iterator Function GetGenerationKeys(ByVal level As Integer) As IEnumerable(Of Integer)
            ' A negative level yields nothing here, unlike GetGeneration, which yields -1.
            If 0 <= level Then
                Dim currentLevel As Integer = 0
                Dim entryIndex As Integer = _root.FirstChildEntryIndex
                Dim generation As New Queue(Of Integer)
                Dim children As Queue(Of Integer)

                generation.Enqueue(entryIndex)
                Do While generation.Count <> 0
                    If currentLevel <> level Then
                        children = New Queue(Of Integer)

                        Do While generation.Count <> 0
                            entryIndex = generation.Dequeue()

                            Do While entryIndex <> -1
                                If _entries(entryIndex).FirstChildEntryIndex < -1 Then
                                    Dim linkedToEntryIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)
                                    ' This check uses >= 0 where the plain branch uses > -1; for
                                    ' integers both accept the same values.
                                    If _entries(linkedToEntryIndex).FirstChildEntryIndex >= 0 Then children.Enqueue(_entries(linkedToEntryIndex).FirstChildEntryIndex)
                                ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then
                                    children.Enqueue(_entries(entryIndex).FirstChildEntryIndex)
                                End If

                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop

                        generation = children
                        currentLevel += 1
                    Else
                        Do While generation.Count <> 0
                            entryIndex = generation.Dequeue()

                            Do While entryIndex <> -1
                                ' Keys are yielded one per entry with no merging, so entries in
                                ' different chains of one level can yield equal keys.
                                Yield _entries(entryIndex).Key
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop
                    End If
                Loop
            End If
        End Function

        ''' <summary>
        ''' Same walk as GetGenerationItems, yielding the nodes' own values.
        ''' </summary>
        Public Iterator Function GetGenerationValues(ByVal level As Integer) As IEnumerable(Of TValue)
            ' A negative level yields no values.
            If 0 <= level Then
                Dim currentLevel As Integer = 0
                Dim entryIndex As Integer = _root.FirstChildEntryIndex
                Dim generation As New Queue(Of Integer)
                Dim children As Queue(Of Integer)

                generation.Enqueue(entryIndex)
                Do While generation.Count <> 0
                    If currentLevel <> level Then
                        children = New Queue(Of Integer)

                        Do While generation.Count <> 0
                            entryIndex = generation.Dequeue()

                            Do While entryIndex <> -1
                                If _entries(entryIndex).FirstChildEntryIndex < -1 Then
                                    Dim linkedToEntryIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)
                                    If _entries(linkedToEntryIndex).FirstChildEntryIndex >= 0 Then children.Enqueue(_entries(linkedToEntryIndex).FirstChildEntryIndex)
                                ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then
                                    children.Enqueue(_entries(entryIndex).FirstChildEntryIndex)
                                End If

                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop

                        ' The drained queue is dropped; the next expanding pass creates a fresh
                        ' one.
                        generation = children
                        currentLevel += 1
                    Else
                        Do While generation.Count <> 0
                            entryIndex = generation.Dequeue()

                            Do While entryIndex <> -1
                                ' Values come out chain by chain in queue order, so for the same
                                ' level and an unchanged trie the order matches GetGenerationKeys.
                                Yield _entries(entryIndex).Value
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop
                    End If
                Loop
            End If
        End Function

        ''' <summary>
        ''' Direct children only; a negative index means the root, and a linked parent yields its
        ''' target's children.
        ''' </summary>
        Public Iterator Function GetItems(ByVal parentTrieIndex As Integer) As IEnumerable(Of KeyValuePair(Of Integer, TValue))
            ' Uses the same start rule as GetChildren: a negative index means the root's first
            ' child, and a False result from CheckParentTrieIndex gives -1, which yields nothing.
            Dim childEntryIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

            While childEntryIndex >= 0
                ' Each child entry's pair comes from ToKeyValuePair, in sibling-list order.
                Yield _entries(childEntryIndex).ToKeyValuePair()
                childEntryIndex = _entries(childEntryIndex).NextSiblingEntryIndex
            End While
        End Function

        ''' <summary>
        ''' The element type is the path-and-value pair used by GetItemsPostOrder, GetItemsPreOrder
        ''' and GetItemsTraverse. Exit Function runs first, so no item is ever produced.
        ''' </summary>
        Private Shared Iterator Function GetItemsEmpty() As IEnumerable(Of KeyValuePair(Of Integer(), TValue))
            Exit Function
            Yield Nothing
        End Function

        ''' <summary>
        ''' keys holds the current path, with keys(n) the key of entryIndex; positions past n are
        ''' stale until the next descent overwrites them. Each yield copies keys(0) to keys(n) into
        ''' a new array the caller may keep. Paths follow links, so they can differ from GetPath.
        ''' Example: a root child with key 4 whose only child has key 9 yields [4, 9], then [4].
        ''' </summary>
        Private Iterator Function GetItemsPostOrder(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of Integer(), TValue))
            ' Uses the same stack discipline as GetDescendantsPostOrder: it holds the ancestors of
            ' the chain being walked, and each is popped once that chain ends.
            Dim descendants As New Stack(Of Integer)()
            ' Seeds keys with the starting entry's path, so n begins at its last position, which
            ' holds the starting entry's own key.
            Dim keys As New List(Of Integer)(GetPath(entryIndex))
            Dim n As Integer = keys.Count - 1
            Dim descend As Boolean = True

            Do
                If descend Then
                    Do
                        If _entries(entryIndex).FirstChildEntryIndex < -1 Then
                            Dim linkedToEntryIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)

                            If _entries(linkedToEntryIndex).FirstChildEntryIndex > -1 Then
                                descendants.Push(entryIndex)
                                entryIndex = _entries(linkedToEntryIndex).FirstChildEntryIndex
                                ' Going one level down, position n either extends keys when no
                                ' deeper path has been built yet, or overwrites a stale key left
                                ' by an earlier, deeper branch. Here the child comes from the link
                                ' target, so the path records that child's key.
                                n += 1
                                If n = keys.Count Then
                                    keys.Add(_entries(entryIndex).Key)
                                Else
                                    keys(n) = _entries(entryIndex).Key
                                End If
                                Continue Do
                            End If
                        End If

                        If _entries(entryIndex).FirstChildEntryIndex > -1 Then
                            descendants.Push(entryIndex)
                            entryIndex = _entries(entryIndex).FirstChildEntryIndex
                            n += 1
                            If n = keys.Count Then
                                keys.Add(_entries(entryIndex).Key)
                            Else
                                keys(n) = _entries(entryIndex).Key
                            End If
                        Else
                            Exit Do
                        End If
                    Loop
                End If

                ' ks(n) declares n + 1 elements, indices 0 to n. With n = 1 after descending from
                ' a root child, ks holds two keys.
                Dim ks(n) As Integer

                ' Copies only the live prefix, so stale keys past n never reach a yielded path.
                keys.CopyTo(0, ks, 0, n + 1)
                Yield (New KeyValuePair(Of Integer(), TValue)(ks, _entries(entryIndex).Value))

                If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then
                    entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                    ' A sibling sits at the same depth, so only keys(n) changes.
                    keys(n) = _entries(entryIndex).Key
                    descend = True
                ElseIf descendants.Count <> 0 Then
                    ' Climbing back up: with descend False, the popped ancestor is yielded next
                    ' without walking its children again.
                    entryIndex = descendants.Pop
                    ' The popped ancestor's key is still at keys(n) from the descent.
                    n -= 1
                    descend = False
                Else
                    Exit Function
                End If
            Loop
        End Function

        ''' <summary>
        ''' Each stack item pairs an entry with the position of its key in keys; children go one
        ''' deeper, while siblings share it.
        ''' </summary>
        Private Iterator Function GetItemsPreOrder(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of Integer(), TValue))
            ' Pairs each entry to yield with the depth n at which its key belongs in keys, since a
            ' popped entry may be shallower than the last one yielded.
            Dim descendants As New Stack(Of KeyValuePair(Of Integer, Integer))()
            ' Seeds keys with the starting entry's path. Its last position, keys.Count - 1, is the
            ' depth pushed with the starting entry.
            Dim keys As New List(Of Integer)(GetPath(entryIndex))
            Dim n As Integer

            descendants.Push(New KeyValuePair(Of Integer, Integer)(entryIndex, keys.Count - 1))
            Do While descendants.Count <> 0
                Dim entryIndexN As KeyValuePair(Of Integer, Integer) = descendants.Pop
                ' Declares n + 1 elements, matching the keys(0) to keys(n) copied below.
                Dim ks(entryIndexN.Value) As Integer

                n = entryIndexN.Value
                entryIndex = entryIndexN.Key

                ' n equals keys.Count only when going deeper than any path so far.
                If n = keys.Count Then
                    keys.Add(_entries(entryIndex).Key)
                Else
                    ' Overwriting keys(n) leaves any deeper keys stale. The copy below takes only
                    ' n + 1 keys, so those stale keys are not yielded.
                    keys(n) = _entries(entryIndex).Key
                End If
                keys.CopyTo(0, ks, 0, n + 1)
                ' Example: a start with path [4] and one child keyed 9 pops (start, 0) and yields
                ' [4], pushing (child, 1). It then pops the child, appends 9 and yields [4, 9].
                Yield (New KeyValuePair(Of Integer(), TValue)(ks, _entries(entryIndex).Value))

                If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then descendants.Push(New KeyValuePair(Of Integer, Integer)(_entries(entryIndex).NextSiblingEntryIndex, n))
                ' From here on, entryIndex names the target, so the first child pushed below is
                ' the target's, at depth n + 1.
                If _entries(entryIndex).FirstChildEntryIndex < -1 Then entryIndex = GetLinkedToParentTrieIndex(entryIndex)
                ' Pushed after the sibling, so it is popped first and the whole subtree comes out
                ' ahead of the sibling.
                If _entries(entryIndex).FirstChildEntryIndex > -1 Then descendants.Push(New KeyValuePair(Of Integer, Integer)(_entries(entryIndex).FirstChildEntryIndex, n + 1))

            Loop
        End Function

        ''' <summary>
        ''' Paths come from GetPath, so a node reached through a link reports its real path, and
        ''' each item costs a walk up to the root.
        ''' </summary>
        Private Iterator Function GetItemsTraverse(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of Integer(), TValue))
            Dim generation As New Queue(Of Integer)
            Dim children As Queue(Of Integer)

            ' Uses the same level-by-level walk as GetDescendantsTraverse; only the yielded item
            ' differs.
            generation.Enqueue(entryIndex)
            Do While generation.Count <> 0
                children = New Queue(Of Integer)

                Do
                    entryIndex = generation.Dequeue()

                    Do While entryIndex > -1
                        Yield New KeyValuePair(Of Integer(), TValue)(GetPath(entryIndex), _entries(entryIndex).Value)

                        ' A linked entry queues its target's first child, so the target's children
                        ' are listed in the level after the linked entry.
                        If _entries(entryIndex).FirstChildEntryIndex < -1 Then
                            Dim linkedToEntryIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)
                            If _entries(linkedToEntryIndex).FirstChildEntryIndex > -1 Then children.Enqueue(_entries(linkedToEntryIndex).FirstChildEntryIndex)
                        ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then
                            children.Enqueue(_entries(entryIndex).FirstChildEntryIndex)
                        End If

                        entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                    Loop
                Loop While generation.Count <> 0

                ' The loop ends once a level adds no chain heads.
                generation = children
            Loop
        End Function

        ''' <summary>
        ''' Yields the keys of a parent's direct children in sibling-list order. It uses the same
        ''' start rule as GetChildren: a negative index for the root, and nothing when
        ''' CheckParentTrieIndex returns False.
        ''' </summary>
        Public Iterator Function GetKeys(ByVal parentTrieIndex As Integer) As IEnumerable(Of Integer)
            Dim childEntryIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

            While childEntryIndex >= 0
                Yield _entries(childEntryIndex).Key
                childEntryIndex = _entries(childEntryIndex).NextSiblingEntryIndex
            End While
        End Function

        ''' <summary>
        ''' Uses the same start rule and sibling walk as GetKeys, yielding each child's Value
        ''' instead of its Key.
        ''' </summary>
        Public Iterator Function GetValues(ByVal parentTrieIndex As Integer) As IEnumerable(Of TValue)
            Dim childEntryIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

            While childEntryIndex >= 0
                Yield _entries(childEntryIndex).Value
                childEntryIndex = _entries(childEntryIndex).NextSiblingEntryIndex
            End While
        End Function
    End Class
End Namespace
