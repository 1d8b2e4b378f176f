' Collects shared helpers for the program. They walk Tree and Trie structures depth first, either
' driven by a key selector or along lists of candidate keys. They cache one equality comparer per
' type, copy, fill and compare pinned memory, and turn strings into values without throwing. They
' also read and write DataRow, DataRowView and JSONProvider row values with fallbacks. Comparer
' delegates are created on first request and kept in one dictionary guarded by the shared sync
' object, and the Compare class captures the common ones once. Further groups map language names
' to single characters, swap multi-language column contents, release and re-take monitor locks
' around cross-thread change notifications, pick bucket sizes, and write extended properties and
' relations as JSON.
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions
Imports System.Threading

Imports Newtonsoft.Json

Imports System.Windows.Threading

Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Runtime
Imports ObroFen.Interfaces

Imports StringHlp

Namespace Common
    ''' <summary>
    ''' Because the module carries HideModuleName, its members are reached without the
    ''' CommonFunctions prefix wherever the Common namespace is imported, and its extension methods
    ''' attach directly to the listed types.
    ''' </summary>
    <HideModuleName()>
    Public Module CommonFunctions

        ''' <summary>
        ''' Equality delegates for the most used types, fetched once from GetDefaultComparer when
        ''' this class is first touched, so callers can write Compare.Double(a, b) without a
        ''' dictionary lookup or a lock per call; each field holds the very delegate instance the
        ''' cache stores for its type.
        ''' </summary>
        Public Class Compare

            Public Shared ReadOnly [Boolean] As Func(Of Boolean, Boolean, Boolean) = CommonFunctions.GetDefaultComparer(Of Boolean)()
            Public Shared ReadOnly [Byte] As Func(Of Byte, Byte, Boolean) = CommonFunctions.GetDefaultComparer(Of Byte)()
            ''' <summary>
            ''' Array comparers compare contents, not references: ByteArray and CharArray use the
            ''' Lib04 memcmp, while StringArray goes through CompareArrays and compares element by
            ''' element with the String comparer.
            ''' </summary>
            Public Shared ReadOnly ByteArray As Func(Of Byte(), Byte(), Boolean) = CommonFunctions.GetDefaultComparer(Of Byte())()
            Public Shared ReadOnly [Char] As Func(Of Char, Char, Boolean) = CommonFunctions.GetDefaultComparer(Of Char)()
            Public Shared ReadOnly CharArray As Func(Of Char(), Char(), Boolean) = CommonFunctions.GetDefaultComparer(Of Char())()
            Public Shared ReadOnly [Date] As Func(Of Date, Date, Boolean) = CommonFunctions.GetDefaultComparer(Of Date)()
            Public Shared ReadOnly [Decimal] As Func(Of Decimal, Decimal, Boolean) = CommonFunctions.GetDefaultComparer(Of Decimal)()
            ''' <summary>
            ''' The cached Double and Single comparers treat NaN as equal to NaN, unlike the =
            ''' operator, so Compare.Double(Double.NaN, Double.NaN) is True.
            ''' </summary>
            Public Shared ReadOnly [Double] As Func(Of Double, Double, Boolean) = CommonFunctions.GetDefaultComparer(Of Double)()
            Public Shared ReadOnly [Integer] As Func(Of Integer, Integer, Boolean) = CommonFunctions.GetDefaultComparer(Of Integer)()
            Public Shared ReadOnly [Single] As Func(Of Single, Single, Boolean) = CommonFunctions.GetDefaultComparer(Of Single)()
            ''' <summary>
            ''' The cached String comparer keeps Nothing apart from the empty string, so
            ''' Compare.String(Nothing, "") is False although Nothing = "" is True in VB.
            ''' </summary>
            Public Shared ReadOnly [String] As Func(Of String, String, Boolean) = CommonFunctions.GetDefaultComparer(Of String)()
            Public Shared ReadOnly StringArray As Func(Of String(), String(), Boolean) = CommonFunctions.GetDefaultComparer(Of String())()
        End Class

#Region "COLLECTIONS"

        ''' <summary>
        ''' Bit flags a KeySelector returns for each visited key: includeItems yields the node's
        ''' data, includeChildren descends below it, includeAll holds both bits, and none skips the
        ''' node together with its whole subtree; the walkers test single bits with And.
        ''' </summary>
        Public Enum enumKeySelectorResult
            none = 0
            includeItems = &H1
            includeChildren = &H2
            includeAll = &H3
        End Enum

        ''' <summary>
        ''' Called once for every visited key; level counts depth from 0 for the direct children of
        ''' the root and is taken from the enumerator stack size minus one.
        ''' </summary>
        Public Delegate Function KeySelector(key As Object, level As Integer) As enumKeySelectorResult

        ''' <summary>
        ''' Walks the tree depth first without recursion: the stack holds one child enumerator per
        ''' open level, the top one is advanced, and an exhausted one is popped so the walk resumes
        ''' in the parent. The root's own collection is never read, only its descendants. A node's
        ''' items come out before those of its children. Example: a selector giving includeAll at
        ''' level 0 and includeItems at level 1 yields the items of the top nodes and their direct
        ''' children, and deeper nodes are never reached.
        ''' </summary>
        Public Iterator Function GetItems(Of TItem, TItemCollection As IEnumerable(Of TItem))(root As Tree(Of Object, TItemCollection), keySelector As KeySelector) As IEnumerable(Of TItem)
            Dim collection As TItemCollection
            Dim enumeratorStack As New Stack(Of IEnumerator(Of KeyValuePair(Of Object, Tree(Of Object, TItemCollection))))
            Dim current As KeyValuePair(Of Object, Tree(Of Object, TItemCollection))

            ' The root enumerator yields the root's child entries, so the stack depth is always
            ' the level plus one for the key just read.
            enumeratorStack.Push(root.GetEnumerator)
            Do While enumeratorStack.Count > 0

                ' get current enumerator
                ' remove it from stack if no more items are available
                With enumeratorStack.Peek
                    ' Popping the finished enumerator hands control back to the parent level,
                    ' whose enumerator then moves to the next sibling.
                    If Not .MoveNext Then enumeratorStack.Pop() : Continue Do
                    current = .Current
                End With

                ' try to get the current item
                Dim key As Object = current.Key
                ' The level is read before any push for this entry, so the direct children of the
                ' root get 0.
                Dim result As enumKeySelectorResult = keySelector(key, enumeratorStack.Count - 1)

                ' skip current if processing should not be continued
                If result = enumKeySelectorResult.none Then Continue Do

                ' try to get the item collection
                ' yield items when requested by current key selector return value
                collection = current.Value.Value
                ' Nodes whose collection is Nothing yield nothing but can still be descended into,
                ' so nodes that only hold children need no empty list.
                If collection IsNot Nothing AndAlso (result And enumKeySelectorResult.includeItems) = enumKeySelectorResult.includeItems Then
                    For Each item As TItem In collection
                        Yield item
                    Next
                End If

                ' skip children if processing should not be continued
                If (result And enumKeySelectorResult.includeChildren) <> enumKeySelectorResult.includeChildren Then Continue Do

                ' push an enumerator for the children to the stack
                ' the iterator will process the next tree level next and start with collecting data from this level then
                enumeratorStack.Push(current.Value.GetEnumerator)
            Loop

        End Function

        ''' <summary>
        ''' Same depth-first walk as the collection overload, except that each node carries one
        ''' value that is yielded itself instead of being enumerated; nodes with a Nothing value
        ''' yield nothing but are still descended into when includeChildren is set.
        ''' </summary>
        <Extension()> Public Iterator Function GetItems(Of TValue)(root As Tree(Of Object, TValue), keySelector As KeySelector) As IEnumerable(Of TValue)
            Dim enumeratorStack As New Stack(Of IEnumerator(Of KeyValuePair(Of Object, Tree(Of Object, TValue))))
            Dim current As KeyValuePair(Of Object, Tree(Of Object, TValue))

            enumeratorStack.Push(root.GetEnumerator)
            Do While enumeratorStack.Count > 0

                ' get current enumerator
                ' remove it from stack if no more items are available
                With enumeratorStack.Peek
                    If Not .MoveNext Then enumeratorStack.Pop() : Continue Do
                    current = .Current
                End With

                ' try to get the current item
                ' skip current if processing should not be continued
                Dim key As Object = current.Key
                Dim result As enumKeySelectorResult = keySelector(key, enumeratorStack.Count - 1)
                If result = enumKeySelectorResult.none Then Continue Do

                ' return the value when requested by current key selector return value
                Dim value As TValue = current.Value.Value
                ' Is Nothing = False is the same test as IsNot Nothing; for a value-type TValue it
                ' always holds, so every node selected with includeItems yields, even one holding
                ' the default value.
                If value Is Nothing = False AndAlso (result And enumKeySelectorResult.includeItems) = enumKeySelectorResult.includeItems Then
                    Yield value
                End If

                ' skip children if processing should not be continued
                If (result And enumKeySelectorResult.includeChildren) <> enumKeySelectorResult.includeChildren Then Continue Do

                ' push an enumerator for the children to the stack
                ' the iterator will process the next tree level next and start with collecting data from this level then
                enumeratorStack.Push(current.Value.GetEnumerator)
            Loop

        End Function

        ''' <summary>
        ''' Same walk over a Trie, which addresses nodes by integer index: GetChildren gives the
        ''' child indexes of a node, Key and Value read a node by index, and the stack holds
        ''' enumerators of child indexes instead of key/value pairs. Selector levels and item order
        ''' match the Tree overload.
        ''' </summary>
        Public Iterator Function GetItems(Of TItem, TItemCollection As IEnumerable(Of TItem))(root As Trie(Of Object, TItemCollection), keySelector As KeySelector) As IEnumerable(Of TItem)
            Dim enumeratorStack As New Stack(Of IEnumerator(Of Integer))
            Dim current As Integer
            Dim collection As TItemCollection

            ' -1 stands for the root here, so the walk starts with the root's children and the
            ' root's own value is never read.
            enumeratorStack.Push(root.GetChildren(-1).GetEnumerator)
            Do While enumeratorStack.Count > 0

                ' get current enumerator
                ' remove it from stack if no more items are available
                With enumeratorStack.Peek
                    If Not .MoveNext Then enumeratorStack.Pop() : Continue Do
                    current = .Current
                End With

                ' try to get the current item
                ' skip current if processing should not be continued
                Dim key As Object = root.Key(current)
                Dim result As enumKeySelectorResult = keySelector(key, enumeratorStack.Count - 1)
                If result = enumKeySelectorResult.none Then Continue Do

                ' try to get the item collection
                ' yield items when requested by current key selector return value
                collection = root.Value(current)
                If collection Is Nothing = False AndAlso (result And enumKeySelectorResult.includeItems) = enumKeySelectorResult.includeItems Then
                    For Each item As TItem In collection
                        Yield item
                    Next
                End If

                ' skip children if processing should not be continued
                If (result And enumKeySelectorResult.includeChildren) <> enumKeySelectorResult.includeChildren Then Continue Do

                ' push an enumerator for the children to the stack
                ' the iterator will process the next tree level next and start with collecting data from this level then
                enumeratorStack.Push(root.GetChildren(current).GetEnumerator)
            Loop

        End Function

        ''' <summary>
        ''' Single-value variant of the Trie walk: each selected node's value is yielded once,
        ''' skipped when it is Nothing, and descent works exactly as in the collection overload.
        ''' </summary>
        <Extension()> Public Iterator Function GetItems(Of TValue)(root As Trie(Of Object, TValue), keySelector As KeySelector) As IEnumerable(Of TValue)
            Dim enumeratorStack As New Stack(Of IEnumerator(Of Integer))
            Dim current As Integer

            enumeratorStack.Push(root.GetChildren(-1).GetEnumerator)
            Do While enumeratorStack.Count > 0

                ' get current enumerator
                ' remove it from stack if no more items are available
                With enumeratorStack.Peek
                    If Not .MoveNext Then enumeratorStack.Pop() : Continue Do
                    current = .Current
                End With

                ' try to get the current item
                ' skip current if processing should not be continued
                Dim key As Object = root.Key(current)
                Dim result As enumKeySelectorResult = keySelector(key, enumeratorStack.Count - 1)
                If result = enumKeySelectorResult.none Then Continue Do

                ' return the value when requested by current key selector return value
                Dim value As TValue = root.Value(current)
                If value Is Nothing = False AndAlso (result And enumKeySelectorResult.includeItems) = enumKeySelectorResult.includeItems Then
                    Yield value
                End If

                ' skip children if processing should not be continued
                If (result And enumKeySelectorResult.includeChildren) <> enumKeySelectorResult.includeChildren Then Continue Do

                ' push an enumerator for the children to the stack
                ' the iterator will process the next tree level next and start with collecting data from this level then
                enumeratorStack.Push(root.GetChildren(current).GetEnumerator)
            Loop

        End Function

        ''' <summary>
        ''' Lists every key path of exactly keysLength levels, one Object array per path, in
        ''' depth-first order. One shared buffer holds the key of each open level, and writing a
        ''' level overwrites whatever a finished sibling left there. Paths ending before keysLength
        ''' levels yield nothing, and nodes below that depth are never visited. Example: a root with
        ''' child a (children x and y) and child b (child z), with keysLength 2, yields {a, x}, {a,
        ''' y} and {b, z}.
        ''' </summary>
        <Extension()> Public Iterator Function GetKeysCollection(Of TValue)(root As Tree(Of Object, TValue), keysLength As Integer, Optional keySelector As KeySelector = Nothing) As IEnumerable(Of Object())
            Dim enumeratorStack As New Stack(Of IEnumerator(Of KeyValuePair(Of Object, Tree(Of Object, TValue))))
            ' The buffer starts with keysLength Nothing entries so that indexes 0 to keysLength -
            ' 1 can be assigned directly; keysLength must be at least 1 because the first key is
            ' always written at index 0.
            Dim keyCollection As New ArrayList(CType(Array.CreateInstance(GetType(Object), keysLength), ICollection))
            Dim current As KeyValuePair(Of Object, Tree(Of Object, TValue))

            enumeratorStack.Push(root.GetEnumerator)
            Do While enumeratorStack.Count > 0

                With enumeratorStack.Peek
                    If Not .MoveNext Then enumeratorStack.Pop() : Continue Do
                    current = .Current
                End With

                Dim key As Object = current.Key
                ' position is the level counted from 1 and index the same level counted from 0;
                ' position reaching keysLength marks a complete path.
                Dim position As Integer = enumeratorStack.Count
                Dim index As Integer = position - 1
                ' Only the none result is looked at: any other flag value keeps the key and its
                ' subtree, and with no selector every key is kept.
                If keySelector Is Nothing = False AndAlso keySelector(key, index) = enumKeySelectorResult.none Then Continue Do
                keyCollection(index) = key

                ' only yield the current item if all keys have been collected
                ' all upper levels of the stack will have been collected already
                ' when the current level has gained an entry
                If position = keysLength Then
                    ' ToArray copies the buffer before the next MoveNext changes it, so consumers
                    ' may keep each yielded array.
                    Yield keyCollection.ToArray
                Else
                    ' Only shorter paths descend, which bounds the stack at keysLength
                    ' enumerators.
                    enumeratorStack.Push(current.Value.GetEnumerator)
                End If
            Loop

            ' when the stack is empty idle and return false
            ' within every call
        End Function

        ''' <summary>
        ''' Same key-path listing for a Trie, starting at the root index -1 and reading each key by
        ''' node index; the buffer is a plain Object array of keysLength Nothing entries wrapped in
        ''' an ArrayList.
        ''' </summary>
        <Extension()> Public Iterator Function GetKeysCollection(Of TValue)(root As Trie(Of Object, TValue), keysLength As Integer, Optional keySelector As KeySelector = Nothing) As IEnumerable(Of Object())
            Dim enumeratorStack As New Stack(Of IEnumerator(Of Integer))
            Dim keyCollection As New ArrayList(New Object(keysLength - 1) {})
            Dim current As Integer

            enumeratorStack.Push(root.GetChildren(-1).GetEnumerator)
            Do While enumeratorStack.Count > 0

                With enumeratorStack.Peek
                    If Not .MoveNext Then enumeratorStack.Pop() : Continue Do
                    current = .Current
                End With

                Dim key As Object = root.Key(current)
                Dim position As Integer = enumeratorStack.Count
                Dim index As Integer = position - 1
                If keySelector Is Nothing = False AndAlso keySelector(key, index) = enumKeySelectorResult.none Then Continue Do
                keyCollection(index) = key

                ' only yield the current item if all keys have been collected
                ' all upper levels of the stack will have been collected already
                ' when the current level has gained an entry
                If position = keysLength Then
                    Yield keyCollection.ToArray
                Else
                    enumeratorStack.Push(root.GetChildren(current).GetEnumerator)
                End If
            Loop

            ' when the stack is empty idle and return false
            ' within every call
        End Function

        ''' <summary>
        ''' Works exactly like the single-value Tree overload: only keys are read and the item
        ''' collections are never touched, so the extra type parameters only let trees with
        ''' collection values use the same listing.
        ''' </summary>
        Public Iterator Function GetKeysCollection(Of TItem, TItemCollection As IEnumerable(Of TItem))(root As Tree(Of Object, TItemCollection), keysLength As Integer, Optional keySelector As KeySelector = Nothing) As IEnumerable(Of Object())
            Dim enumeratorStack As New Stack(Of IEnumerator(Of KeyValuePair(Of Object, Tree(Of Object, TItemCollection))))
            Dim keyCollection As New ArrayList(CType(Array.CreateInstance(GetType(Object), keysLength), ICollection))
            Dim current As KeyValuePair(Of Object, Tree(Of Object, TItemCollection))

            enumeratorStack.Push(root.GetEnumerator)
            Do While enumeratorStack.Count > 0

                With enumeratorStack.Peek
                    If Not .MoveNext Then enumeratorStack.Pop() : Continue Do
                    current = .Current
                End With

                Dim key As Object = current.Key
                Dim position As Integer = enumeratorStack.Count
                Dim index As Integer = position - 1
                If keySelector Is Nothing = False AndAlso keySelector(key, index) = enumKeySelectorResult.none Then Continue Do
                keyCollection(index) = key

                ' only yield the current item if all keys have been collected
                ' all upper levels of the stack will have been collected already
                ' when the current level has gained an entry
                If position = keysLength Then
                    Yield keyCollection.ToArray
                Else
                    enumeratorStack.Push(current.Value.GetEnumerator)
                End If
            Loop

            ' when the stack is empty idle and return false
            ' within every call
        End Function

        ''' <summary>
        ''' Wraps one value, Nothing included, into a sequence of exactly one element; the value is
        ''' handed out lazily on the first enumeration.
        ''' </summary>
        <Extension()> Public Iterator Function ToEnumerable(Of T)(value As T) As IEnumerable(Of T)
            Yield value
        End Function

        ''' <summary>
        ''' Follows every path that picks one key from each key collection in order, and yields the
        ''' items stored at the end node of each path that fully exists in the tree. It is a state
        ''' machine instead of recursion. State 1 opens the next key collection, or, once all are
        ''' open, emits the node and backs off. State 0 advances the key enumerator of the deepest
        ''' open level and descends on a hit. State -1 returns to the previous level and ends the
        ''' walk when the tree stack is empty.
        ''' </summary>
        Public Iterator Function GetBestfitItems(Of TItem, TItemCollection As IEnumerable(Of TItem))(root As Tree(Of Object, TItemCollection), ParamArray keyCollections As IEnumerable()) As IEnumerable(Of TItem)
            Dim current As Tree(Of Object, TItemCollection) = Nothing
            ' In state 0 both stacks have the same count and the top node is the parent for the
            ' keys of the top enumerator; in state 1 the tree stack holds one more node, the one
            ' just reached.
            Dim treeStack As New Stack(Of Tree(Of Object, TItemCollection))
            Dim steps As New Stack(Of IEnumerator)
            ' A Nothing ParamArray counts as zero collections; then the first pass of state 1
            ' yields the root's own items and the walk ends.
            Dim stepsLength As Integer = If(keyCollections Is Nothing, 0, keyCollections.Length)
            Dim enumerator As IEnumerator
            ' Starting in state 1 with only the root on the tree stack makes the first step open
            ' keyCollections(0).
            Dim state As Integer = 1

            treeStack.Push(root)
            Do
                Select Case state
                    Case -1
                        ' continue with the previous level, stop when all levels are done
                        If treeStack.Count = 0 Then Exit Do
                        state = 0

                    Case 0
                        ' get the next key of the current key collection
                        ' remove the level from both stacks when no more keys are available
                        enumerator = steps.Peek
                        ' An exhausted key list closes its level: the parent node and the
                        ' enumerator leave together, keeping the two stacks in step.
                        If Not enumerator.MoveNext Then
                            treeStack.Pop()
                            steps.Pop()
                            state = -1
                            Continue Do
                        End If

                        ' try to find the child for the current key
                        ' continue with the next key if not successfull
                        If Not treeStack.Peek.TryGetChild(enumerator.Current, current) Then Continue Do
                        ' A missing child sends the loop back into state 0 for the next key of the
                        ' same collection; on a hit the child becomes the top node and state 1
                        ' decides whether to go deeper or to emit.
                        treeStack.Push(current)
                        state = 1

                    Case 1
                        ' more steps left? then continue with the next key collection
                        Dim count As Integer = steps.Count
                        If count < stepsLength Then
                            ' GetEnumerator is called afresh each time a level is entered, so
                            ' every key collection is walked once for each path that reaches its
                            ' level and must support repeated enumeration.
                            steps.Push(keyCollections(count).GetEnumerator)
                            state = 0
                            Continue Do
                        End If

                        ' all keys have been found: yield the items of the current tree node
                        Dim items As IEnumerable(Of TItem) = treeStack.Pop.Value
                        If items IsNot Nothing Then
                            For Each item As TItem In items
                                Yield item
                            Next
                        End If
                        state = -1
                End Select
            Loop
        End Function

        ''' <summary>
        ''' Same path search as the collection overload; each complete path contributes the value of
        ''' its end node, which is skipped when it is Nothing.
        ''' </summary>
        <Extension()> Public Iterator Function GetBestfitItems(Of TValue)(root As Tree(Of Object, TValue), ParamArray keyCollections As IEnumerable()) As IEnumerable(Of TValue)
            Dim current As Tree(Of Object, TValue) = Nothing
            Dim treeStack As New Stack(Of Tree(Of Object, TValue))
            Dim steps As New Stack(Of IEnumerator)
            Dim stepsLength As Integer = If(keyCollections Is Nothing, 0, keyCollections.Length)
            Dim enumerator As IEnumerator
            Dim state As Integer = 1

            treeStack.Push(root)
            Do
                Select Case state
                    Case -1
                        ' continue with the previous level, stop when all levels are done
                        If treeStack.Count = 0 Then Exit Do
                        state = 0

                    Case 0
                        ' get the next key of the current key collection
                        ' remove the level from both stacks when no more keys are available
                        enumerator = steps.Peek
                        If Not enumerator.MoveNext Then
                            treeStack.Pop()
                            steps.Pop()
                            state = -1
                            Continue Do
                        End If

                        ' try to find the child for the current key
                        ' continue with the next key if not successfull
                        If Not treeStack.Peek.TryGetChild(enumerator.Current, current) Then Continue Do
                        treeStack.Push(current)
                        state = 1

                    Case 1
                        ' more steps left? then continue with the next key collection
                        Dim count As Integer = steps.Count
                        If count < stepsLength Then
                            steps.Push(keyCollections(count).GetEnumerator)
                            state = 0
                            Continue Do
                        End If

                        ' all keys have been found: yield the value of the current tree node
                        Dim value As TValue = treeStack.Pop.Value
                        If value IsNot Nothing Then Yield value
                        state = -1
                End Select
            Loop
        End Function

        ''' <summary>
        ''' Same state machine over a Trie: the stack holds node indexes instead of nodes, -1 on the
        ''' stack stands for the root, and TryIndexOf looks up a child by parent index and key.
        ''' </summary>
        Public Iterator Function GetBestfitItems(Of TItem, TItemCollection As IEnumerable(Of TItem))(root As Trie(Of Object, TItemCollection), ParamArray keyCollections As IEnumerable()) As IEnumerable(Of TItem)
            Dim indexStack As New Stack(Of Integer)
            Dim steps As New Stack(Of IEnumerator)
            Dim stepsLength As Integer = If(keyCollections Is Nothing, 0, keyCollections.Length)
            Dim child As Integer
            Dim enumerator As IEnumerator
            Dim state As Integer = 1

            indexStack.Push(-1)
            Do
                Select Case state
                    Case -1
                        ' continue with the previous level, stop when all levels are done
                        If indexStack.Count = 0 Then Exit Do
                        state = 0

                    Case 0
                        ' get the next key of the current key collection
                        ' remove the level from both stacks when no more keys are available
                        enumerator = steps.Peek
                        If Not enumerator.MoveNext Then
                            indexStack.Pop()
                            steps.Pop()
                            state = -1
                            Continue Do
                        End If

                        ' try to find the child for the current key
                        ' continue with the next key if not successfull
                        child = root.TryIndexOf(indexStack.Peek, enumerator.Current)
                        ' TryIndexOf reports -1 when the parent has no child with that key, so the
                        ' next key of the same collection is tried.
                        If child = -1 Then Continue Do
                        indexStack.Push(child)
                        state = 1

                    Case 1
                        ' more steps left? then continue with the next key collection
                        Dim count As Integer = steps.Count
                        If count < stepsLength Then
                            steps.Push(keyCollections(count).GetEnumerator)
                            state = 0
                            Continue Do
                        End If

                        ' all keys have been found: yield the items of the current node
                        Dim items As IEnumerable(Of TItem) = root.Value(indexStack.Pop)
                        If items IsNot Nothing Then
                            For Each item As TItem In items
                                Yield item
                            Next
                        End If
                        state = -1
                End Select
            Loop
        End Function

        ''' <summary>
        ''' Single-value Trie variant of the path search; the stacks move exactly as in the
        ''' collection overload above.
        ''' </summary>
        <Extension()> Public Iterator Function GetBestfitItems(Of TValue)(root As Trie(Of Object, TValue), ParamArray keyCollections As IEnumerable()) As IEnumerable(Of TValue)
            Dim indexStack As New Stack(Of Integer)
            Dim steps As New Stack(Of IEnumerator)
            Dim stepsLength As Integer = If(keyCollections Is Nothing, 0, keyCollections.Length)
            Dim child As Integer
            Dim enumerator As IEnumerator
            Dim state As Integer = 1

            indexStack.Push(-1)
            Do
                Select Case state
                    Case -1
                        ' continue with the previous level, stop when all levels are done
                        If indexStack.Count = 0 Then Exit Do
                        state = 0

                    Case 0
                        ' get the next key of the current key collection
                        ' remove the level from both stacks when no more keys are available
                        enumerator = steps.Peek
                        If Not enumerator.MoveNext Then
                            indexStack.Pop()
                            steps.Pop()
                            state = -1
                            Continue Do
                        End If

                        ' try to find the child for the current key
                        ' continue with the next key if not successfull
                        child = root.TryIndexOf(indexStack.Peek, enumerator.Current)
                        If child = -1 Then Continue Do
                        indexStack.Push(child)
                        state = 1

                    Case 1
                        ' more steps left? then continue with the next key collection
                        Dim count As Integer = steps.Count
                        If count < stepsLength Then
                            steps.Push(keyCollections(count).GetEnumerator)
                            state = 0
                            Continue Do
                        End If

                        ' since just one item will be returned for a specific set of keys (one key for each collection)
                        ' there is no need for an enumerator. The value contains all the information, if
                        ' it has been found not resulting to Nothing.
                        Dim value As TValue = root.Value(indexStack.Pop)
                        If value IsNot Nothing Then Yield value
                        state = -1
                End Select
            Loop
        End Function

#End Region

#Region "ENTERPRISE LIBRARY"

        ''' <summary>
        ''' Single-character language codes: X is returned for language names that have no mapping,
        ''' and D belongs to the default two-letter name de, which also stands in when a language
        ''' name is Nothing.
        ''' </summary>
        Public Const cchUnknownMULLanguageChar As Char = "X"c
        Public Const cchDefaultMULLanguageChar As Char = "D"c
        Public Const csDefaultMULTwoLetterISOLanguageName As String = "de"

#End Region

#Region "COMMON"

        ''' <summary>
        ''' One shared generator for the module, seeded from the tick count at the moment the module
        ''' is first used.
        ''' </summary>
        Public ReadOnly [Random] As New Random(Environment.TickCount)

        ''' <summary>
        ''' Concatenates arg1 and the extra arguments into a new array; either part may be Nothing
        ''' and then counts as empty, so a Nothing first argument with no extras gives an empty
        ''' array. Example: Combine({1, 2}, 3, 4) gives {1, 2, 3, 4}.
        ''' </summary>
        Public Function Combine(Of T)(arg1 As T(), ParamArray arg2 As T()) As T()
            Dim length1 As Integer = If(arg1 Is Nothing, 0, arg1.Length)
            Dim length2 As Integer = If(arg2 Is Nothing, 0, arg2.Length)
            Dim totalLength As Integer = length1 + length2
            Dim result() As T = CType(Array.CreateInstance(GetType(T), totalLength), T())
            If length1 > 0 Then Array.Copy(arg1, result, length1)
            If length2 > 0 Then Array.Copy(arg2, 0, result, length1, length2)
            Return result
        End Function

        ''' <summary>
        ''' True for every value of a non-nullable value type, which is never Nothing; only Nothing
        ''' references and Nullable values without a value give False.
        ''' </summary>
        Public Function IsValid(Of TResult)(value As TResult) As Boolean
            Return value IsNot Nothing
        End Function

#End Region

#Region "COMPARE"

        ''' <summary>
        ''' Built once during module initialization and used by MemSet to fill pinned memory.
        ''' </summary>
        Private ReadOnly _memset As Action(Of IntPtr, Byte, Integer) = CreateMemSet()

        ''' <summary>
        ''' Creates compiled method of a possibly faster memset or memclear. 
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function CreateMemSet() As Action(Of IntPtr, Byte, Integer)
            ' The emitted body pushes address, fill byte and byte count and executes initblk,
            ' which sets that many bytes from the address on to the byte; the address must not
            ' move while this runs, which is why MemSet pins the array first. CommonFunctions is
            ' given as owner type of the dynamic method.
            Dim method As New Reflection.Emit.DynamicMethod("memset", GetType(Void), {GetType(IntPtr), GetType(Byte), GetType(Integer)}, GetType(CommonFunctions))
            With method.GetILGenerator
                .Emit(Reflection.Emit.OpCodes.Ldarg_0)
                .Emit(Reflection.Emit.OpCodes.Ldarg_1)
                .Emit(Reflection.Emit.OpCodes.Ldarg_2)
                .Emit(Reflection.Emit.OpCodes.Initblk)
                .Emit(Reflection.Emit.OpCodes.Ret)
            End With
            Return CType(method.CreateDelegate(GetType(Action(Of IntPtr, Byte, Integer))), Action(Of IntPtr, Byte, Integer))
        End Function

        ''' <summary>
        ''' Creates a column name for expressions of data columns and data views. A name holding other characters than
        ''' letters, digits and underscores is enclosed in square brackets. ']' and '\' are masked with a preceding
        ''' back slash like '\]'. 
        ''' </summary>
        ''' <param name="columnName"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Function GetColumnNameExpression(columnName As String) As String
            ' Set by the Begin match at the start of the input and read by the match at the end;
            ' Replace processes matches left to right, so the closing bracket is only added when
            ' the opening one was.
            Dim hasLeftAngleBracket As Boolean = False
            Dim ev As New MatchEvaluator(Function(currentMatch As Match) As String
                                             Dim groupBegin As Group = currentMatch.Groups("Begin")
                                             If groupBegin IsNot Nothing AndAlso groupBegin.Success Then
                                                 hasLeftAngleBracket = True
                                                 Return "["
                                             End If
                                             Dim groupEscape As Group = currentMatch.Groups("Escape")
                                             If groupEscape IsNot Nothing AndAlso groupEscape.Success Then
                                                 Return "\" & currentMatch.Value
                                             End If
                                             ' The only match left is the end of the input: it
                                             ' closes the bracket or adds nothing.
                                             Return If(hasLeftAngleBracket, "]", String.Empty)
                                         End Function)
            ' Three alternatives: an empty Begin match at the very start, taken only when the
            ' lookahead finds any character outside letters, digits, underscore, the German
            ' umlauts and ß (case ignored); a backslash or closing bracket captured as Escape; and
            ' the empty end of input. Examples: ORDER_NR stays unchanged, ORDER DATE becomes
            ' [ORDER DATE], A]B becomes [A\]B].
            Dim rex As New Regex("((?<Begin>)\A(?=[\s\S]*[^A-Z0-9_ÄÖÜß])|(?<Escape>[\\\]])|\z)", RegexOptions.IgnoreCase)
            ' Nothing and the empty string both give an empty result without brackets.
            If Not String.IsNullOrEmpty(columnName) Then
                Return rex.Replace(columnName, ev)
            Else
                Return String.Empty
            End If
        End Function

        ''' <summary>
        ''' Lets callers that only hold a Type reach the generic comparer helpers: one
        ''' GenericTypeHelperImpl(Of T) is built per type through reflection and cached, and its
        ''' overrides call the generic methods with T bound. The private constructor leaves the
        ''' nested implementation as the only possible subclass.
        ''' </summary>
        Private MustInherit Class GenericTypeHelper

            ''' <summary>
            ''' One helper per type for the whole process; all access goes through the lock in
            ''' GetInstance.
            ''' </summary>
            Private Shared ReadOnly _instances As New Dictionary(Of Type, GenericTypeHelper)

            Private Sub New()
            End Sub

            Public Shared Function GetInstance(type As Type) As GenericTypeHelper
                Dim instance As GenericTypeHelper = Nothing
                SyncLock _instances
                    If Not _instances.TryGetValue(type, instance) Then
                        ' The open generic definition is closed over the requested type and its
                        ' parameterless constructor invoked; this happens inside the lock, so two
                        ' threads never build two helpers for one type.
                        instance = CType(GetType(GenericTypeHelperImpl(Of Object)).GetGenericTypeDefinition.MakeGenericType(type).GetConstructor(New Type() {}).Invoke(New Object() {}), GenericTypeHelper)
                        _instances(type) = instance
                    End If
                End SyncLock
                Return instance
            End Function

            Public MustOverride Function CreateComparer() As [Delegate]
            Public MustOverride Function TryGetBackwardsComparableComparer() As Common.Generic.ComparableComparer
            Public MustOverride Function TryGetComparableComparer() As Common.Generic.ComparableComparer
            Public MustOverride Function CompareArrays(x As Array, y As Array) As Boolean

            Private Class GenericTypeHelperImpl(Of T)
                Inherits GenericTypeHelper

                ''' <summary>
                ''' Returns a Func(Of T, T, Boolean) built on the Lib04 Equals, the delegate shape
                ''' the generic GetDefaultComparer casts its cache entries to.
                ''' </summary>
                Public Overrides Function CreateComparer() As [Delegate]
                    Return New Func(Of T, T, Boolean)(Function(x As T, y As T) Lib04.Common.CommonFunctions.CommonFunctions.Equals(x, y))
                End Function

                Public Overrides Function TryGetBackwardsComparableComparer() As Common.Generic.ComparableComparer
                    Return Common.Generic.ComparableComparer.TryGetBackwardsComparableComparer(Of T)()
                End Function

                Public Overrides Function TryGetComparableComparer() As Common.Generic.ComparableComparer
                    Return Common.Generic.ComparableComparer.TryGetComparableComparer(Of T)()
                End Function

                ''' <summary>
                ''' Casts both arrays to T() and compares them through the generic CompareArrays;
                ''' any exception, for example from a cast that does not fit, is turned into False.
                ''' </summary>
                Public Overrides Function CompareArrays(x As Array, y As Array) As Boolean
                    Try
                        Return CommonFunctions.CompareArrays(Of T)(CType(CObj(x), T()), CType(CObj(y), T()))
                    Catch
                        Return False
                    End Try
                End Function
            End Class

        End Class

        ''' <summary>
        ''' Cache of equality delegates keyed by type, pre-filled for the primitive types, Date,
        ''' Decimal, String and Byte and Char arrays; GetDefaultComparer adds to it under the sync
        ''' object. Every entry for a type T is a Func(Of T, T, Boolean), which the generic getter
        ''' relies on when it casts.
        ''' </summary>
        Private _defaultComparer As New Dictionary(Of Type, [Delegate]) From {
            {GetType(Boolean), New Func(Of Boolean, Boolean, Boolean)(Function(x As Boolean, y As Boolean) x = y)},
            {GetType(Byte), New Func(Of Byte, Byte, Boolean)(Function(x As Byte, y As Byte) x = y)},
            {GetType(Byte()), New Func(Of Byte(), Byte(), Boolean)(Function(x As Byte(), y As Byte()) Lib04.Common.CommonFunctions.CommonFunctions.memcmp(x, y) = 0)},
            {GetType(Char), New Func(Of Char, Char, Boolean)(Function(x As Char, y As Char) x = y)},
            {GetType(Char()), New Func(Of Char(), Char(), Boolean)(Function(x As Char(), y As Char()) Lib04.Common.CommonFunctions.CommonFunctions.memcmp(x, y) = 0)},
            {GetType(Date), New Func(Of Date, Date, Boolean)(Function(x As Date, y As Date) Date.Compare(x, y) = 0)},
            {GetType(Decimal), New Func(Of Decimal, Decimal, Boolean)(Function(x As Decimal, y As Decimal) Decimal.Compare(x, y) = 0)},
            {GetType(Double), New Func(Of Double, Double, Boolean)(Function(x As Double, y As Double)
                                                                       ' NaN is matched only by NaN, so two NaN values
                                                                       ' count as equal although NaN = NaN is False; each
                                                                       ' infinity is matched only by the infinity of the
                                                                       ' same sign.
                                                                       If Double.IsNaN(x) Then Return Double.IsNaN(y)
                                                                       If Double.IsNegativeInfinity(x) Then Return Double.IsNegativeInfinity(y)
                                                                       If Double.IsPositiveInfinity(x) Then Return Double.IsPositiveInfinity(y)
                                                                       Return x = y
                                                                   End Function)},
            {GetType(Integer), New Func(Of Integer, Integer, Boolean)(Function(x As Integer, y As Integer) x = y)},
            {GetType(Single), New Func(Of Single, Single, Boolean)(Function(x As Single, y As Single)
                                                                       ' Same NaN and infinity rules for Single as for
                                                                       ' Double.
                                                                       If Single.IsNaN(x) Then Return Single.IsNaN(y)
                                                                       If Single.IsNegativeInfinity(x) Then Return Single.IsNegativeInfinity(y)
                                                                       If Single.IsPositiveInfinity(x) Then Return Single.IsPositiveInfinity(y)
                                                                       Return x = y
                                                                   End Function)},
            {GetType(String), New Func(Of String, String, Boolean)(Function(x As String, y As String) x = y AndAlso (x Is Nothing) = (y Is Nothing))}
        }

        ''' <summary>
        ''' Compares the data of the array with memcmp if the array is a natively supported primitive type array.
        ''' </summary>
        ''' <param name="x"></param>
        ''' <param name="y"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function CompareArrays(x As Array, y As Array) As Boolean
            ' compare nothing against nothing
            If x Is Nothing Then
                ' A Nothing array equals Nothing or an empty array, so Nothing and {} compare as
                ' equal in either order.
                Return y Is Nothing OrElse y.Length = 0

                ' compare nothing against an array then
            ElseIf y Is Nothing Then
                Return x.Length = 0
            End If

            ' Element types must be exactly the same: an Integer() and a Long() holding the same
            ' numbers compare as unequal.
            Dim type1 = x.GetType.GetElementType
            Dim type2 = y.GetType.GetElementType

            ' not equal types are never equal
            If type1 IsNot type2 OrElse x.Length <> y.Length Then Return False

            ' compare based on underlying data type
            If type1 Is GetType(Byte) Then
                ' Byte arrays of equal length are compared as one block through the Lib04 memcmp.
                Return Lib04.Common.CommonFunctions.CommonFunctions.memcmp(CType(CObj(x), Byte()), CType(CObj(y), Byte())) = 0
            End If

            ' Other element types go through the cached helper, which binds the element type and
            ' runs the generic overload; arrays of arrays therefore recurse one level at a time.
            Dim helper As GenericTypeHelper = GenericTypeHelper.GetInstance(type1)
            Return helper.CompareArrays(x, y)
        End Function

        ''' <summary>
        ''' Compares the data of the array with memcmp if the array is a natively supported primitive type array.
        ''' </summary>
        ''' <param name="x"></param>
        ''' <param name="y"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function CompareArrays(Of T)(x As T(), y As T()) As Boolean
            ' compare nothing against nothing
            If x Is Nothing Then
                ' Same Nothing and empty rules as the Array overload: Nothing equals Nothing or a
                ' zero-length array.
                Return y Is Nothing OrElse y.Length = 0

                ' compare nothing against an array then
            ElseIf y Is Nothing Then
                Return x.Length = 0

                ' different lengths of arrays force the function to return False 
            ElseIf x.Length <> y.Length Then
                Return False

                ' compare based on underlying data type
                ' custom comparer when the type is not natively comparable
            ElseIf GetType(T) Is GetType(Byte) Then
                ' Byte elements take the block comparison; the double cast through Object turns
                ' the generic array into Byte() without a conversion.
                Return Lib04.Common.CommonFunctions.CommonFunctions.memcmp(CType(CObj(x), Byte()), CType(CObj(y), Byte())) = 0
            End If

            ' The per-type comparer decides each element, so Double elements follow the NaN rule
            ' of the cache and array elements are compared by content. Example: {1.0, NaN} against
            ' {1.0, NaN} gives True.
            Dim comparer As Func(Of T, T, Boolean) = GetDefaultComparer(Of T)()
            For index As Integer = 0 To x.Length - 1
                ' The first unequal pair ends the loop with False; equal lengths were checked
                ' before, so both indexes stay in range.
                If comparer(x(index), y(index)) = False Then Return False
            Next

            Return True
        End Function

        ''' <summary>
        ''' Orders two byte arrays: Nothing sorts before any array, then the common prefix is
        ''' compared with the native memcmp, and on an equal prefix the shorter array sorts first.
        ''' On a prefix tie the magnitude is the length of the shorter array plus one. Example: {1,
        ''' 2} against {1, 2, 3} gives -3, the reverse gives 3, and {1, 3} against {1, 2, 9} gives
        ''' the positive memcmp result.
        ''' </summary>
        Function CompareTo(b1 As Byte(), b2 As Byte()) As Integer
            ' Handle special cases.
            ' Null is less than anything that is non-null.
            If b1 Is Nothing Then Return If(b2 Is Nothing, 0, -1)
            If b2 Is Nothing Then Return 1

            ' Pin both buffers while their addresses are taken.
            Dim pin1 As GCHandle = Nothing
            Dim pin2 As GCHandle = Nothing
            Try
                ' Pinning keeps the garbage collector from moving the arrays while memcmp reads
                ' their addresses; the handles are freed in Finally even when the comparison
                ' throws.
                pin1 = GCHandle.Alloc(b1, GCHandleType.Pinned)
                pin2 = GCHandle.Alloc(b2, GCHandleType.Pinned)

                Dim len1, len2, cmp As Long
                If Environment.Is64BitProcess Then
                    len1 = b1.Length
                    len2 = b2.Length
                    ' Only the shorter length is passed, so memcmp reads within both arrays; the
                    ' count travels as UIntPtr to match the native size_t parameter.
                    cmp = CompareTo(pin1.AddrOfPinnedObject, pin2.AddrOfPinnedObject, New UIntPtr(CULng(Math.Min(len1, len2))))
                    ' The 64-bit branch clamps each result into the Integer range before
                    ' converting; the other branch converts directly.
                    If cmp < 0 Then Return CInt(Math.Max(cmp, Int32.MinValue))
                    If cmp > 0 Then Return CInt(Math.Min(cmp, Int32.MaxValue))
                    If len1 = len2 Then Return 0
                    ' 0 - len1 - 1 gives -(len1 + 1), so even an empty first array yields -1 and
                    ' never 0.
                    If len1 < len2 Then Return CInt(Math.Max(0 - len1 - 1, Int32.MinValue))

                    Return CInt(Math.Min(len2 + 1, Int32.MaxValue))

                Else
                    len1 = b1.Length
                    len2 = b2.Length
                    cmp = CompareTo(pin1.AddrOfPinnedObject, pin2.AddrOfPinnedObject, New UIntPtr(CULng(Math.Min(len1, len2))))
                    If cmp <> 0 Then Return CInt(cmp)
                    If len1 = len2 Then Return 0
                    If len1 < len2 Then Return CInt(0 - len1 - 1)

                    Return CInt(len2 + 1)
                End If

            Finally
                ' Free the pinned handles.
                If pin1.IsAllocated Then pin1.Free()
                If pin2.IsAllocated Then pin2.Free()
            End Try

        End Function

        ''' <summary>
        ''' Copies length bytes between two pinned arrays; destIndex and srcIndex are byte offsets
        ''' added to the array addresses, not element indexes, so starting at element 2 of an
        ''' Integer array needs offset 8. Offset plus length must stay within each array.
        ''' </summary>
        Public Sub memcpy(Of TDestionation As Structure, TSource As Structure)(dest() As TDestionation, destIndex As Integer, src() As TSource, srcIndex As Integer, length As Integer)
            Dim pin1 As GCHandle = Nothing
            Dim pin2 As GCHandle = Nothing
            Try
                pin1 = GCHandle.Alloc(dest, GCHandleType.Pinned)
                pin2 = GCHandle.Alloc(src, GCHandleType.Pinned)

                memcpy(IntPtr.Add(pin1.AddrOfPinnedObject, destIndex), IntPtr.Add(pin2.AddrOfPinnedObject, srcIndex), length)
            Finally
                ' Free the pinned handles.
                If pin2.IsAllocated Then pin2.Free()
                ' The handles are released in reverse order of allocation, and only if they were
                ' allocated.
                If pin1.IsAllocated Then pin1.Free()
            End Try
        End Sub

        ''' <summary>
        ''' Copies length bytes from the start of src to the start of dest; length counts bytes, so
        ''' n Integer elements need 4 * n.
        ''' </summary>
        Public Sub memcpy(Of TDestionation As Structure, TSource As Structure)(dest() As TDestionation, src() As TSource, length As Integer)
            Dim pin1 As GCHandle = Nothing
            Dim pin2 As GCHandle = Nothing
            Try
                pin1 = GCHandle.Alloc(dest, GCHandleType.Pinned)
                pin2 = GCHandle.Alloc(src, GCHandleType.Pinned)

                memcpy(pin1.AddrOfPinnedObject, pin2.AddrOfPinnedObject, length)
            Finally
                ' Free the pinned handles.
                If pin2.IsAllocated Then pin2.Free()
                If pin1.IsAllocated Then pin1.Free()
            End Try
        End Sub

        ''' <summary>
        ''' Bytes one element takes in a managed array. Marshal.SizeOf reports the marshalled size,
        ''' which is 1 for Char (managed: 2) and 4 for Boolean (managed: 1).
        ''' </summary>
        Private Function ManagedSizeOf(Of T As Structure)() As Integer
            If GetType(T) Is GetType(Char) Then Return 2
            If GetType(T) Is GetType(Boolean) Then Return 1
            Return Marshal.SizeOf(Of T)()
        End Function

        ''' <summary>
        ''' Returns the raw in-memory bytes of a value-type array, sized by the managed element
        ''' size. Example: Integer {1, 2} gives 8 bytes and a Char array of 3 gives 6. Nothing gives
        ''' Nothing and an empty array gives an empty byte array.
        ''' </summary>
        Public Function MemConvert(Of TBlittable As Structure)(source As TBlittable()) As Byte()
            If source Is Nothing Then Return Nothing

            Dim length As Integer = source.Length * ManagedSizeOf(Of TBlittable)()
            ' Declaring result(length - 1) with length 0 creates a zero-length array, and the copy
            ' is then skipped.
            Dim result(length - 1) As Byte
            If length <> 0 Then memcpy(Of Byte, TBlittable)(result, source, length)
            Return result
        End Function

        ''' <summary>
        ''' Rebuilds a value-type array from raw bytes in whole elements only: 10 bytes read as
        ''' Integer give 2 elements and the last 2 bytes are ignored. Fewer bytes than one element
        ''' give an empty array, and Nothing gives Nothing.
        ''' </summary>
        Public Sub MemConvert(Of TBlittable As Structure)(ByRef destination As TBlittable(), source As Byte())
            If source Is Nothing Then
                destination = Nothing
                Return
            End If

            Dim size As Integer = ManagedSizeOf(Of TBlittable)()
            Dim count As Integer = source.Length \ size
            destination = New TBlittable(count - 1) {}
            If count <> 0 Then memcpy(Of TBlittable, Byte)(destination, source, count * size)
        End Sub

        ''' <summary>
        ''' Sets every byte of the array to value, not every element: filling an Integer array with
        ''' 1 makes each element 16843009, since all four of its bytes become 1, and 255 makes each
        ''' element -1. A value of 0 clears the array.
        ''' </summary>
        Public Sub MemSet(Of T As Structure)(array As T(), value As Byte)
            Dim handle As GCHandle = Nothing
            Dim size As Integer = ManagedSizeOf(Of T)()
            Try
                handle = GCHandle.Alloc(array, GCHandleType.Pinned)
                ' The pinned address and the byte count, element count times managed element size,
                ' are handed to the emitted initblk.
                _memset(handle.AddrOfPinnedObject, value, array.Length * size)
            Finally
                handle.Free()
            End Try
        End Sub

        ''' <summary>
        ''' Native memcmp from the C runtime: the sign of the result follows the first differing
        ''' byte, and 0 means the counted bytes are equal. Cdecl matches the C calling convention.
        ''' </summary>
        <DllImport("msvcrt.dll", EntryPoint:="memcmp", CallingConvention:=CallingConvention.Cdecl, CharSet:=CharSet.Auto)>
        Private Function CompareTo(b1 As IntPtr, b2 As IntPtr, count As UIntPtr) As Integer
        End Function

        ''' <summary>
        ''' Native memcpy from the C runtime copies count bytes; by the C standard the two regions
        ''' must not overlap.
        ''' </summary>
        <DllImport("msvcrt.dll", EntryPoint:="memcpy", CallingConvention:=CallingConvention.Cdecl)>
        Private Sub memcpy(dest As IntPtr, src As IntPtr, count As Integer)
        End Sub

        ''' <summary>
        ''' Returns the cached equality delegate for T, creating and storing one on first request.
        ''' Array types get a delegate that defers to CompareArrays(Array), so contents are compared
        ''' with the element type's comparer; any other type gets one built on the Lib04 Equals.
        ''' Lookup and insertion share one lock on the sync object, so concurrent first calls store
        ''' a single delegate.
        ''' </summary>
        Public Function GetDefaultComparer(Of T)() As Func(Of T, T, Boolean)
            Dim result As [Delegate] = Nothing
            SyncLock _syncObject
                If Not _defaultComparer.TryGetValue(GetType(T), result) Then
                    ' special case for arrays
                    ' due to the use of typed arrays compare the arrays directly, if 
                    ' any current or future type of array has to be compared
                    ' in exception to the mentioned arrays of natively 
                    ' comparable some kind of delegate has to be created
                    ' that uses the appropriate compare methods of the element type
                    If GetType(Array).IsAssignableFrom(GetType(T)) Then
                        result = New Func(Of T, T, Boolean)(Function(x As T, y As T) CompareArrays(CType(CObj(x), Array), CType(CObj(y), Array)))

                    Else
                        result = New Func(Of T, T, Boolean)(Function(x As T, y As T) Lib04.Common.CommonFunctions.CommonFunctions.Equals(x, y))
                    End If
                    ' Stored under T, so every later call for T returns this same instance.
                    _defaultComparer(GetType(T)) = result
                End If
            End SyncLock
            Return CType(result, Func(Of T, T, Boolean))
        End Function

        ''' <summary>
        ''' Non-generic form for callers that only hold a Type: a type already cached by either
        ''' overload returns the stored delegate, otherwise the helper for that type builds a Lib04
        ''' Equals comparer, which is then cached. The result is a Func(Of T, T, Boolean) for the
        ''' given type and must be cast or invoked dynamically by the caller.
        ''' </summary>
        Public Function GetDefaultComparer(type As Type) As [Delegate]
            Dim result As [Delegate] = Nothing
            SyncLock _syncObject
                If Not _defaultComparer.TryGetValue(type, result) Then
                    result = GenericTypeHelper.GetInstance(type).CreateComparer()
                    _defaultComparer(type) = result
                End If
            End SyncLock
            Return result
        End Function

        ''' <summary>
        ''' Forwards to ComparableComparer; the Type overloads reach the same generic methods
        ''' through the per-type helper.
        ''' </summary>
        Public Function TryGetBackwardsComparableComparer(Of T)() As Common.Generic.ComparableComparer
            Return Common.Generic.ComparableComparer.TryGetBackwardsComparableComparer(Of T)()
        End Function

        Public Function TryGetBackwardsComparableComparer(type As Type) As Common.Generic.ComparableComparer
            Return GenericTypeHelper.GetInstance(type).TryGetBackwardsComparableComparer()
        End Function

        Public Function TryGetComparableComparer(Of T)() As Common.Generic.ComparableComparer
            Return Common.Generic.ComparableComparer.TryGetComparableComparer(Of T)()
        End Function

        Public Function TryGetComparableComparer(type As Type) As Common.Generic.ComparableComparer
            Return GenericTypeHelper.GetInstance(type).TryGetComparableComparer()
        End Function

#End Region

#Region "CONVERT"

        ''' <summary>
        ''' Captured from the UI culture when the module initializes; later changes of the thread's
        ''' culture do not update it.
        ''' </summary>
        Private _defaultCultureInfo As Globalization.CultureInfo = Globalization.CultureInfo.CurrentUICulture

        Public Property DefaultCultureInfo As Globalization.CultureInfo
            Get
                Return _defaultCultureInfo
            End Get
            Set(value As Globalization.CultureInfo)
                ' Assigning Nothing is ignored, so the property never returns Nothing.
                If value IsNot Nothing Then _defaultCultureInfo = value
            End Set
        End Property

        ''' <summary>
        ''' Accepts True and False in any letter case, as Boolean.TryParse does; anything else,
        ''' Nothing included, gives False.
        ''' </summary>
        Public Function ConvertToBoolean(value As String) As Boolean
            Dim result As Boolean
            If Boolean.TryParse(value, result) Then Return result
            Return False
        End Function

        Public Function ConvertToByte(value As String) As Byte
            Dim result As Byte
            ' Out-of-range or non-numeric text gives 0, for example 300 or abc.
            Return CByte(If(Byte.TryParse(value, result), result, 0))
        End Function

        Public Function ConvertToByteArray(value As String) As Byte()
            ' In VB Nothing equals the empty string in this test, so both give an empty array.
            If value = "" Then
                Return New Byte() {}
            Else
                Dim result As Byte
                ' Splits on commas and keeps only parts that parse as Byte: 1,x,300,4 gives {1,
                ' 4}. Sharing the result variable works because LINQ passes each part through
                ' Where and then Select before it takes the next part.
                Return (From byteStr As String In value.Split(","c) Where Byte.TryParse(byteStr, result) Select byteStr, item = result).Select(Function(e) e.item).ToArray
            End If
        End Function

        Public Function ConvertToDate(value As String) As Date
            Dim ex As Exception = Nothing
            Dim noDateFound As Boolean
            ' Parsing is left to StringHelper with the current UI culture and its first day of
            ' week; the not-found flag and the exception it reports are discarded.
            Return StringHelper.ConvertToDate(value, System.Globalization.CultureInfo.CurrentUICulture,
                                              System.Globalization.CultureInfo.CurrentUICulture.DateTimeFormat.FirstDayOfWeek,
                                              noDateFound, ex)
        End Function

        Public Function ConvertToDecimal(value As String) As Decimal
            Dim result As Decimal
            ' Tries the invariant number format with NumberStyles.Any, then the current UI
            ' culture, then default parsing with the current culture, and falls back to 0. The
            ' order matters: with Any the invariant comma is a group separator, so 1,5 is read as
            ' 15 before the UI culture is tried. The parsed value passes through Double before New
            ' Decimal rebuilds it.
            Return New Decimal(If(Decimal.TryParse(value, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture.NumberFormat, result), CDbl(result),
                If(Decimal.TryParse(value, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentUICulture.NumberFormat, result), CDbl(result),
                If(Decimal.TryParse(value, result), CDbl(result), 0.0))))
        End Function

        Public Function ConvertToDouble(value As String) As Double
            Dim result As Double
            ' Same three-step order as ConvertToDecimal: 1.5 is read by the invariant format, text
            ' no format accepts gives 0.0.
            Return If(Double.TryParse(value, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture.NumberFormat, result), result,
                If(Double.TryParse(value, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentUICulture.NumberFormat, result), result,
                If(Double.TryParse(value, result), result, 0.0)))
        End Function

        Public Function ConvertToInteger(value As String) As Integer
            Dim result As Integer
            ' Default Integer parsing with the current culture; text with a decimal part, such as
            ' 1.5, gives 0.
            Return If(Integer.TryParse(value, result), result, 0)
        End Function

        Public Function ConvertToSingle(value As String) As Single
            Dim result As Single
            ' Same three-step order as ConvertToDouble, narrowed to Single.
            Return CSng(If(Single.TryParse(value, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture.NumberFormat, result), result,
                If(Single.TryParse(value, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentUICulture.NumberFormat, result), result,
                If(Single.TryParse(value, result), result, 0.0))))
        End Function

        ''' <summary>
        ''' Maps a target type to its string parser, with String mapped to identity; each entry is a
        ''' Func(Of String, T) for its key type, so a caller can cast the delegate it finds under
        ''' that type.
        ''' </summary>
        Public DefaultConverter As New Dictionary(Of Type, [Delegate]) From {
            {GetType(Boolean), New Func(Of String, Boolean)(AddressOf ConvertToBoolean)},
            {GetType(Byte), New Func(Of String, Byte)(AddressOf ConvertToByte)},
            {GetType(Byte()), New Func(Of String, Byte())(AddressOf ConvertToByteArray)},
            {GetType(Date), New Func(Of String, Date)(AddressOf ConvertToDate)},
            {GetType(Decimal), New Func(Of String, Decimal)(AddressOf ConvertToDecimal)},
            {GetType(Double), New Func(Of String, Double)(AddressOf ConvertToDouble)},
            {GetType(Integer), New Func(Of String, Integer)(AddressOf ConvertToInteger)},
            {GetType(Single), New Func(Of String, Single)(AddressOf ConvertToSingle)},
            {GetType(String), New Func(Of String, String)(Function(value As String) value)}
        }

#End Region

#Region "DATA"

        ''' <summary>
        ''' Returns True if the table contains at least one primary key with an empty value. 
        ''' It will also return False when the table isn't of special kind like a list. 
        ''' A (empty) list table will hold a certain amount of (empty) rows to be able to track
        ''' quick entries to the table by the user interface. The table is filled and submitted to
        ''' the home clinic. Then only filled entries remain in the table. The table is discarded
        ''' when no data exist.  
        ''' </summary>
        ''' <param name="dt"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function EmptyPKeyExists(dt As DataTable) As Boolean
            ' Only a column named PKEY is considered; without one, or without a table, the answer
            ' is False.
            Dim pKeyColumn As DataColumn = If(dt Is Nothing, Nothing, dt.Columns("PKEY"))
            If pKeyColumn Is Nothing = False Then
                For Each row As DataRow In dt.Rows
                    ' NVL returns Nothing for DBNull and CStr of Nothing is Nothing, so DBNull,
                    ' Nothing and an empty string all count as empty; for a deleted row the
                    ' original value is checked.
                    If String.IsNullOrEmpty(CStr(NVL(row, pKeyColumn))) Then
                        Return True
                    End If
                Next
            End If

            Return False
        End Function

        ''' <summary>
        ''' Forwards with Nothing as replacement, so DBNull comes back as Nothing.
        ''' </summary>
        Public Function NVL(row As DataRow, columnName As String, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            Return NVL(Of Object)(row, columnName, Nothing, rowVersion)
        End Function

        ''' <summary>
        ''' This overload lets callers pass DBNull.Value as replacement and still get an Object
        ''' back, so a null cell stays DBNull.
        ''' </summary>
        Public Function NVL(row As DataRow, columnName As String, insteadOfDbNull As DBNull, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            Return NVL(Of Object)(row, columnName, insteadOfDbNull, rowVersion)
        End Function

        Public Function NVL(row As DataRow, columnName As String, insteadOfDbNull As Object, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            Return NVL(Of Object)(row, columnName, insteadOfDbNull, rowVersion)
        End Function

        ''' <summary>
        ''' Reads a column by name; a missing row or an empty name gives the replacement. When the
        ''' table lacks the column and a String is wanted, the value is looked for in a DataSet
        ''' table named like the column that hangs below this table through a nested relation, in
        ''' the VALUEDB column of the first child row. Other missing columns pass Nothing on, which
        ''' the column overload turns into the replacement.
        ''' </summary>
        Public Function NVL(Of TResult)(row As DataRow, columnName As String, insteadOfDbNull As TResult, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As TResult
            If row Is Nothing OrElse String.IsNullOrEmpty(columnName) Then Return insteadOfDbNull

            Dim table As DataTable = row.Table
            Dim column As DataColumn = table.Columns(columnName)
            If column Is Nothing AndAlso GetType(TResult) Is GetType(String) Then
                ' the value may be stored in a nested table named like the column
                Dim ds As DataSet = table.DataSet
                If ds IsNot Nothing Then
                    Dim pvwTable As DataTable = ds.Tables(columnName)
                    If pvwTable IsNot Nothing Then
                        For Each rel As DataRelation In pvwTable.ParentRelations
                            ' Only a nested relation whose parent is this row's table qualifies;
                            ' other parent relations of that table are passed over.
                            If rel.Nested AndAlso rel.ParentTable Is table Then
                                Dim pvwRows() As DataRow = row.GetChildRows(rel)
                                If pvwRows IsNot Nothing AndAlso pvwRows.Length > 0 Then
                                    ' The recursive call reads VALUEDB of the child row with the
                                    ' same replacement and requested version.
                                    Return NVL(Of TResult)(pvwRows(0), "VALUEDB", insteadOfDbNull, rowVersion)
                                End If
                            End If
                        Next
                    End If
                End If
                ' No nested child row was found, so the replacement comes back rather than
                ' Nothing.
                Return insteadOfDbNull
            End If

            Return NVL(Of TResult)(row, column, insteadOfDbNull, rowVersion)
        End Function

        Public Function NVL(row As DataRow, column As DataColumn, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            Return NVL(Of Object)(row, column, Nothing, rowVersion)
        End Function

        Public Function NVL(row As DataRow, column As DataColumn, insteadOfDbNull As DBNull, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            Return NVL(Of Object)(row, column, insteadOfDbNull, rowVersion)
        End Function

        Public Function NVL(row As DataRow, column As DataColumn, insteadOfDbNull As Object, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            Return NVL(Of Object)(row, column, insteadOfDbNull, rowVersion)
        End Function

        ''' <summary>
        ''' Reads as Object and converts to resultType at run time when the value is not already
        ''' assignable; a failed conversion returns the replacement unconverted. Example: an Integer
        ''' 5 with resultType String gives the string 5.
        ''' </summary>
        Public Function NVL(row As DataRow, column As DataColumn, insteadOfDbNull As Object, resultType As Type, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            Dim value As Object = NVL(Of Object)(row, column, insteadOfDbNull, rowVersion)
            If value Is Nothing OrElse resultType.IsAssignableFrom(value.GetType) Then Return value
            Try
                Return CTypeDynamic(value, resultType)
            Catch ex As Exception
                Return insteadOfDbNull
            End Try
        End Function

        ''' <summary>
        ''' Core of the DataRow readers. The requested version is replaced by one the row state has:
        ''' Unchanged and Added rows read Current, Deleted rows read Original, and Modified and
        ''' Detached rows keep the request. A missing row or column, or a version the row lacks,
        ''' returns the replacement.
        ''' </summary>
        Public Function NVL(Of TResult)(row As DataRow, column As DataColumn, insteadOfDbNull As TResult, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As TResult
            ' map the requested version to the one available for the current row state
            If row IsNot Nothing Then
                Select Case row.RowState
                    Case DataRowState.Unchanged, DataRowState.Added
                        rowVersion = DataRowVersion.Current
                    Case DataRowState.Deleted
                        rowVersion = DataRowVersion.Original
                End Select
            End If

            If row Is Nothing OrElse column Is Nothing OrElse Not row.HasVersion(rowVersion) Then Return insteadOfDbNull

            ' DBNull turns into the replacement before conversion, so the replacement goes through
            ' the same type test as a real value.
            Dim value As Object = If(row.IsNull(column, rowVersion), CObj(insteadOfDbNull), row(column, rowVersion))
            Try
                ' Values already of TResult and Nothing pass through CType; Nothing becomes the
                ' default of TResult, for example 0 for Integer.
                If value Is Nothing OrElse TypeOf value Is TResult Then Return CType(value, TResult)
                ' Anything else is converted at run time, so a numeric column can be read as
                ' String; a conversion that throws returns the replacement.
                Return CTypeDynamic(Of TResult)(value)
            Catch ex As Exception
                Return insteadOfDbNull
            End Try
        End Function

        ''' <summary>
        ''' Unwraps the row of the view; a Nothing view gives Nothing.
        ''' </summary>
        Public Function NVL(rowView As DataRowView, columnName As String, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            If rowView IsNot Nothing Then Return NVL(rowView.Row, columnName, rowVersion)
            Return Nothing
        End Function

        Public Function NVL(rowView As DataRowView, columnName As String, insteadOfDbNull As DBNull, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            If rowView IsNot Nothing Then Return NVL(rowView.Row, columnName, insteadOfDbNull, rowVersion)
            Return insteadOfDbNull
        End Function

        Public Function NVL(rowView As DataRowView, columnName As String, insteadOfDbNull As Object, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            If rowView IsNot Nothing Then Return NVL(rowView.Row, columnName, insteadOfDbNull, rowVersion)
            Return insteadOfDbNull
        End Function

        ''' <summary>
        ''' The DataRowView overloads unwrap the row and defer to the matching DataRow overload; a
        ''' Nothing view gives the replacement.
        ''' </summary>
        Public Function NVL(Of TResult)(rowView As DataRowView, columnName As String, insteadOfDbNull As TResult, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As TResult
            If rowView IsNot Nothing Then Return NVL(Of TResult)(rowView.Row, columnName, insteadOfDbNull, rowVersion)
            Return insteadOfDbNull
        End Function

        ''' <summary>
        ''' Has no replacement parameter: DBNull, a Nothing view and a failed conversion all give
        ''' the default of TResult.
        ''' </summary>
        Public Function NVL(Of TResult)(rowView As DataRowView, column As DataColumn, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As TResult
            Dim value As Object = If(rowView Is Nothing, Nothing, NVL(rowView.Row, column, rowVersion))
            Try
                If value Is Nothing OrElse TypeOf value Is TResult Then Return CType(value, TResult)
                Return CTypeDynamic(Of TResult)(value)
            Catch
                Return Nothing
            End Try
        End Function

        Public Function NVL(rowView As DataRowView, column As DataColumn, insteadOfDbNull As DBNull, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            If rowView IsNot Nothing Then Return NVL(rowView.Row, column, insteadOfDbNull, rowVersion)
            Return insteadOfDbNull
        End Function

        Public Function NVL(rowView As DataRowView, column As DataColumn, insteadOfDbNull As Object, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            If rowView IsNot Nothing Then Return NVL(rowView.Row, column, insteadOfDbNull, rowVersion)
            Return insteadOfDbNull
        End Function

        Public Function NVL(rowView As DataRowView, column As DataColumn, insteadOfDbNull As Object, resultType As Type, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            If rowView IsNot Nothing Then Return NVL(rowView.Row, column, insteadOfDbNull, resultType, rowVersion)
            Return insteadOfDbNull
        End Function

        Public Function NVL(Of TResult)(rowView As DataRowView, column As DataColumn, insteadOfDbNull As TResult, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As TResult
            If rowView IsNot Nothing Then Return NVL(Of TResult)(rowView.Row, column, insteadOfDbNull, rowVersion)
            Return insteadOfDbNull
        End Function

        ''' <summary>
        ''' The JSONProvider overloads mirror the DataRow ones, with the same version mapping,
        ''' nested VALUEDB lookup and conversion rules, using the JSONProvider table, column and
        ''' relation types.
        ''' </summary>
        Public Function NVL(row As DataSource.JSONProvider.Row, columnName As String, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            Return NVL(Of Object)(row, columnName, Nothing, rowVersion)
        End Function

        Public Function NVL(row As DataSource.JSONProvider.Row, columnName As String, insteadOfDbNull As DBNull, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            Return NVL(Of Object)(row, columnName, insteadOfDbNull, rowVersion)
        End Function

        Public Function NVL(row As DataSource.JSONProvider.Row, columnName As String, insteadOfDbNull As Object, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            Return NVL(Of Object)(row, columnName, insteadOfDbNull, rowVersion)
        End Function

        Public Function NVL(Of TResult)(row As DataSource.JSONProvider.Row, columnName As String, insteadOfDbNull As TResult, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As TResult
            If row Is Nothing OrElse String.IsNullOrEmpty(columnName) Then Return insteadOfDbNull

            Dim table As DataSource.JSONProvider.Table = row.Table
            ' The table indexer finds the column by name; Nothing leads to the nested lookup for
            ' strings or to the replacement otherwise.
            Dim column As DataSource.JSONProvider.Column = table(columnName)
            If column Is Nothing AndAlso GetType(TResult) Is GetType(String) Then
                ' the value may be stored in a nested table named like the column
                Dim source As DataSource.JSONProvider.Source = table.Source
                If source IsNot Nothing Then
                    Dim pvwTable As DataSource.JSONProvider.Table = source(columnName)
                    If pvwTable IsNot Nothing Then
                        For Each rel As DataSource.JSONProvider.Relation In pvwTable.ParentRelations
                            If rel.Nested AndAlso rel.ParentTable Is table Then
                                ' The child rows are cast to the JSONProvider row array type
                                ' before the first one is read.
                                Dim pvwRows() As DataSource.JSONProvider.Row = CType(row.GetChildRows(rel), DataSource.JSONProvider.Row())
                                If pvwRows IsNot Nothing AndAlso pvwRows.Length > 0 Then
                                    Return NVL(Of TResult)(pvwRows(0), "VALUEDB", insteadOfDbNull, rowVersion)
                                End If
                            End If
                        Next
                    End If
                End If
                Return insteadOfDbNull
            End If

            Return NVL(Of TResult)(row, column, insteadOfDbNull, rowVersion)
        End Function

        Public Function NVL(row As DataSource.JSONProvider.Row, column As DataSource.JSONProvider.Column, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            Return NVL(Of Object)(row, column, Nothing, rowVersion)
        End Function

        Public Function NVL(row As DataSource.JSONProvider.Row, column As DataSource.JSONProvider.Column, insteadOfDbNull As DBNull, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            Return NVL(Of Object)(row, column, insteadOfDbNull, rowVersion)
        End Function

        Public Function NVL(row As DataSource.JSONProvider.Row, column As DataSource.JSONProvider.Column, insteadOfDbNull As Object, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As Object
            Return NVL(Of Object)(row, column, insteadOfDbNull, rowVersion)
        End Function

        Public Function NVL(Of TResult)(row As DataSource.JSONProvider.Row, column As DataSource.JSONProvider.Column, insteadOfDbNull As TResult, Optional rowVersion As DataRowVersion = DataRowVersion.Default) As TResult
            ' map the requested version to the one available for the current row state
            If row IsNot Nothing Then
                Select Case row.RowState
                    Case DataRowState.Unchanged, DataRowState.Added
                        rowVersion = DataRowVersion.Current
                    Case DataRowState.Deleted
                        rowVersion = DataRowVersion.Original
                End Select
            End If

            ' A missing row or column, or a version the row lacks after the mapping above, gives
            ' the replacement, as in the DataRow version.
            If row Is Nothing OrElse column Is Nothing OrElse Not row.HasVersion(rowVersion) Then Return insteadOfDbNull

            Dim value As Object = If(row.IsNull(column, rowVersion), CObj(insteadOfDbNull), row(column, rowVersion))
            Try
                If value Is Nothing OrElse TypeOf value Is TResult Then Return CType(value, TResult)
                Return CTypeDynamic(Of TResult)(value)
            Catch ex As Exception
                Return insteadOfDbNull
            End Try
        End Function

        ''' <summary>
        ''' Returns the main tables in the order of the source's table collection; a Nothing source
        ''' gives an empty array.
        ''' </summary>
        <System.Runtime.CompilerServices.Extension()>
        Public Function GetMainTables(source As ObroFen.Data.DataSource.JSONProvider.Source) As ObroFen.Data.DataSource.JSONProvider.Table()
            If source Is Nothing Then Return New ObroFen.Data.DataSource.JSONProvider.Table() {}
            Return (From dt As DataSource.JSONProvider.Table In source.Tables Where IsMainTable(dt)).ToArray
        End Function

        ''' <summary>
        ''' Same filter for a DataSet; a Nothing set gives an empty array.
        ''' </summary>
        <System.Runtime.CompilerServices.Extension()>
        Public Function GetMainTables(ds As DataSet) As DataTable()
            If ds Is Nothing Then Return New DataTable() {}
            Return (From dt As DataTable In ds.Tables Where IsMainTable(dt)).ToArray
        End Function

        ''' <summary>
        ''' A main table holds real data (not additional matrix or language entries). Main tables can be identified by the missing relation to a parent table. MUL tables hold their information in another language (German translation for a table holding English texts). Additional MUL tables can be attached for other languages or additional keys.
        ''' </summary>
        ''' <param name="dt"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.Runtime.CompilerServices.Extension()>
        Public Function IsMainTable(dt As DataSource.JSONProvider.Table) As Boolean
            ' Only nested parent relations disqualify a table; plain relations to a parent still
            ' leave it a main table. A Nothing table is not a main table.
            If dt Is Nothing Then Return False
            If dt.ParentRelations.Count > 0 Then
                For Each relation In dt.ParentRelations
                    If relation.Nested Then Return False
                Next
            End If
            Return True
        End Function

        ''' <summary>
        ''' A main table holds real data (not additional matrix or language entries). Main tables can be identified by the missing relation to a parent table. MUL tables hold their information in another language (German translation for a table holding English texts). Additional MUL tables can be attached for other languages or additional keys.
        ''' </summary>
        ''' <param name="dt"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.Runtime.CompilerServices.Extension()>
        Public Function IsMainTable(dt As DataTable) As Boolean
            ' Same rule for a DataTable: any nested parent relation makes it a dependent table.
            If dt Is Nothing Then Return False
            If dt.ParentRelations.Count > 0 Then
                For Each relation As DataRelation In dt.ParentRelations
                    If relation.Nested Then Return False
                Next
            End If
            Return True
        End Function

        ''' <summary>
        ''' Swap text/code of selected language table with textfield of main language/code table. For example: In A_BEHANDLUNGSVERLAUF all TEXT entries are taken from LANG table according to ID (code keyfield), when chosing language with RUNTIME_CONFIG.LANGUAGE if not available A_BEHANDLUNGSVERLAUF_MUL text in asked language (text/language) will be used
        ''' </summary>
        ''' <param name="ds">
        ''' DataSet with tables holding language columns
        ''' </param>
        ''' <param name="twoLetterISOLanguageName">Asked language</param>
        ''' <remarks></remarks>
        <System.Runtime.CompilerServices.Extension()>
        Sub SwapMULContents(ds As DataSet, twoLetterISOLanguageName As String)
            ' Applies the swap to every table of the set; a Nothing set is ignored.
            If ds Is Nothing = False Then
                For Each dt As DataTable In ds.Tables
                    SwapMULContents(dt, twoLetterISOLanguageName)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Swap text/code of selected language table with textfield of main language/code table. For example: In A_BEHANDLUNGSVERLAUF all TEXT entries are taken from LANG table according to ID (code keyfield), when chosing language with RUNTIME_CONFIG.LANGUAGE if not available A_BEHANDLUNGSVERLAUF_MUL text in asked language (text/language) will be used
        ''' </summary>
        ''' <param name="dt">
        ''' Datatable with language columns
        ''' </param>
        ''' <param name="twoLetterISOLanguageName">Asked language</param>
        ''' <remarks></remarks>
        <System.Runtime.CompilerServices.Extension()>
        Public Sub SwapMULContents(dt As DataTable, twoLetterISOLanguageName As String)
            Dim languageColumns() As KeyValuePair(Of DataColumn, DataColumn)
            Dim columnsEndIndexUpperBound As Integer

            If dt IsNot Nothing Then
                ' Pairs each language column with its base column: the language column names its
                ' base in the BaseColumn extended property and its language in MULId, which must
                ' equal the requested language ignoring case. Pairs whose base column is missing
                ' or is the language column itself are dropped.
                languageColumns =
                    (From languageColumn As DataColumn In dt.Columns
                     Let baseColumnName As String = CStr(languageColumn.ExtendedProperties("BaseColumn"))
                     Let mulId As String = CStr(languageColumn.ExtendedProperties("MULId"))
                     Where Not String.IsNullOrEmpty(baseColumnName) AndAlso String.Equals(mulId, twoLetterISOLanguageName, StringComparison.InvariantCultureIgnoreCase)
                     Let baseColumn As DataColumn = dt.Columns(baseColumnName)
                     Where baseColumn IsNot Nothing AndAlso baseColumn IsNot languageColumn
                     Select New KeyValuePair(Of DataColumn, DataColumn)(baseColumn, languageColumn)).ToArray
                columnsEndIndexUpperBound = languageColumns.Length - 1

                ' Nothing happens when no column carries the requested language.
                If columnsEndIndexUpperBound >= 0 Then

                    For Each row As DataRow In dt.Rows
                        ' Deleted rows are skipped because their current values cannot be read or
                        ' written.
                        If row.RowState = DataRowState.Deleted Then Continue For

                        For i As Integer = 0 To columnsEndIndexUpperBound
                            Dim languageColumn = languageColumns(i)
                            ' baseValue holds the language column's old value. The language column
                            ' receives the base value, and the base column receives the old
                            ' language value unless that was DBNull. Example: base Haus and
                            ' language house become base house and language Haus; with DBNull in
                            ' the language column both end up Haus. Writing into an Unchanged row
                            ' marks it Modified.
                            Dim baseValue = row(languageColumn.Value)
                            row(languageColumn.Value) = row(languageColumn.Key)
                            If baseValue IsNot DBNull.Value Then row(languageColumn.Key) = baseValue
                        Next

                    Next

                    ' The MULIds follow the values: the language column takes the base column's
                    ' old MULId and the base column is tagged with the requested language, so the
                    ' same call again no longer selects the language column unless the base column
                    ' already carried that language.
                    For i As Integer = 0 To columnsEndIndexUpperBound
                        With languageColumns(i)
                            .Value.ExtendedProperties("MULId") = .Key.ExtendedProperties("MULId")
                            .Key.ExtendedProperties("MULId") = twoLetterISOLanguageName
                        End With
                    Next

                End If

            End If

        End Sub

#End Region

#Region "GLOBALIZATION"

        ''' <summary>
        ''' One shared empty EventArgs instance, so raising events needs no new allocation.
        ''' </summary>
        Public ReadOnly DefaultEventArgs As New EventArgs

        ''' <summary>
        ''' Case-insensitive map from two-letter ISO language names to the single characters used
        ''' for MUL entries; de maps to the default character D.
        ''' </summary>
        Private _mapCultureToLanguageChar As Dictionary(Of String, Char) = New Dictionary(Of String, Char)(System.StringComparer.OrdinalIgnoreCase) From {
            {csDefaultMULTwoLetterISOLanguageName, cchDefaultMULLanguageChar},
            {"en", "E"c},
            {"el", "G"c},
            {"es", "S"c},
            {"fr", "F"c},
            {"it", "I"c},
            {"ja", "J"c},
            {"nl", "N"c},
            {"pt", "P"c},
            {"ru", "R"c},
            {"tr", "T"c}
        }

        ''' <summary>
        ''' Reverse map built from the first one; ToDictionary needs the characters to be distinct,
        ''' which the listed entries are.
        ''' </summary>
        Private _mapLanguageCharToTwoLetterISOLanguageName As Dictionary(Of Char, String) = _mapCultureToLanguageChar.ToDictionary(Function(de) de.Value, Function(de) de.Key)

        ''' <summary>
        ''' Characters are matched case-sensitively, so e gives the default de rather than en, and
        ''' unknown characters also give de; the lock covers only the read.
        ''' </summary>
        Public Function LanguageCharToTwoLetterISOLanguageName(languageChar As Char) As String
            Dim result As String
            Dim resultFound As String = Nothing
            SyncLock _mapLanguageCharToTwoLetterISOLanguageName
                If _mapLanguageCharToTwoLetterISOLanguageName.TryGetValue(languageChar, resultFound) Then
                    Return resultFound
                Else
                    result = csDefaultMULTwoLetterISOLanguageName
                End If
            End SyncLock
            Return result
        End Function

        Public Function TwoLetterISOLanguageNameToLanguageChar(twoLetterISOLanguageName As String) As Char
            Dim result As Char
            ' Nothing counts as de and yields D, unknown names yield X, and EN yields E because
            ' the map ignores case.
            If Not _mapCultureToLanguageChar.TryGetValue(If(twoLetterISOLanguageName, csDefaultMULTwoLetterISOLanguageName), result) Then Return cchUnknownMULLanguageChar
            Return result
        End Function

#End Region

#Region "POC7DataModelLibrary"

        ''' <summary>
        ''' Forwards to BindingPartList.GetBindingParts with the same target, property and level.
        ''' </summary>
        Public Function GetBindingParts(target As System.Windows.DependencyObject, dp As System.Windows.DependencyProperty, Optional level As Integer = 1) As ObroFen.Windows.BindingPartList
            Return ObroFen.Windows.BindingPartList.GetBindingParts(target, dp, level)
        End Function

        ''' <summary>
        ''' Shared Reset arguments, also compared by reference to tell a retry apart from the
        ''' original event.
        ''' </summary>
        Friend ReadOnly _collectionChangedReset As New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Reset)

        ''' <summary>
        ''' Runs the handler on another thread through crossThreadInvoke without deadlocking on
        ''' sender. Every recursive hold this thread has on sender's monitor is released and
        ''' counted, the invoke runs, and the same number of holds is taken back in Finally, even
        ''' when the invoke throws. Example: a monitor entered twice is exited twice before and
        ''' entered twice after.
        ''' </summary>
        Public Sub CollectionChangedThreadSafe(crossThreadInvoke As Func(Of [Delegate], Object(), Object), handler As NotifyCollectionChangedEventHandler, sender As Object, e As NotifyCollectionChangedEventArgs, wpfCall As Boolean)
            Dim itemCount As Integer = 0
            Try
                ' The release runs in the Finally of an empty Try because the .NET Framework
                ' delays a thread abort while a Finally block runs, so the loop cannot stop
                ' halfway.
                Try
                Finally
                    ' Monitor.IsEntered only reports holds of the calling thread, so locks held by
                    ' other threads are left alone.
                    While Monitor.IsEntered(sender)
                        itemCount += 1
                        Monitor.Exit(sender)
                    End While
                End Try
                ' The invoker receives the delegate of the four-argument overload and its argument
                ' array; the holds are taken back as soon as crossThreadInvoke returns.
                crossThreadInvoke.Invoke(_collectionChangedThreadSafe, New Object() {handler, sender, e, wpfCall})
            Finally
                ' Each Enter may block until another thread that took sender in the meantime lets
                ' go.
                For index As Integer = 1 To itemCount
                    Monitor.Enter(sender)
                Next
            End Try
        End Sub

        ''' <summary>
        ''' Cached delegate to the overload run on the target thread, so no new delegate is created
        ''' per notification.
        ''' </summary>
        Private ReadOnly _collectionChangedThreadSafe As Action(Of NotifyCollectionChangedEventHandler, Object, NotifyCollectionChangedEventArgs, Boolean) = AddressOf CollectionChangedThreadSafe

        ''' <summary>
        ''' Raises the event on the current thread. With wpfCall the thread then waits on its
        ''' dispatcher for an empty Render-priority call, so queued dispatcher work of higher
        ''' priority runs before this returns. If the handler throws, one Reset notification is
        ''' tried instead; a failure of that retry is swallowed, and a failing Reset itself is not
        ''' retried.
        ''' </summary>
        Public Sub CollectionChangedThreadSafe(handler As NotifyCollectionChangedEventHandler, sender As Object, e As NotifyCollectionChangedEventArgs, wpfCall As Boolean)
            Try
                handler.Invoke(sender, e)
                If wpfCall Then Dispatcher.CurrentDispatcher.Invoke(Sub()
                                                                    End Sub, DispatcherPriority.Render)

            Catch ex As Exception ' when awaitQueue list contains entries and is modified until it's empty e.g. it may occur an exception which is ignored
                If e IsNot _collectionChangedReset Then
                    Try
                        handler.Invoke(sender, _collectionChangedReset)
                    Catch

                    End Try
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Shared Reset arguments for list changes, with new index 0, compared by reference like
        ''' the collection variant.
        ''' </summary>
        Friend ReadOnly _listChangedReset As New ListChangedEventArgs(ListChangedType.Reset, 0)

        ''' <summary>
        ''' Same lock release as the collection variant. When sender is a ModelRowViewCollection,
        ''' the rows collection of the table its container is based on is released and re-taken too.
        ''' Container holds are taken back before sender holds.
        ''' </summary>
        Public Sub ListChangedThreadSafe(crossThreadInvoke As Func(Of [Delegate], Object(), Object), handler As ListChangedEventHandler, sender As Object, e As ListChangedEventArgs, wpfCall As Boolean)
            Dim itemCount As Integer = 0
            Dim containerItemCount As Integer = 0
            Dim container As ModelRowCollection = If(TypeOf sender Is ModelRowViewCollection, CType(sender, ModelRowViewCollection).Container.BasedOn._rows, Nothing)
            Try
                Try
                Finally
                    While Monitor.IsEntered(sender)
                        itemCount += 1
                        Monitor.Exit(sender)
                    End While
                    If container IsNot Nothing Then
                        While Monitor.IsEntered(container)
                            containerItemCount += 1
                            Monitor.Exit(container)
                        End While
                    End If
                End Try
                crossThreadInvoke.Invoke(_listChangedThreadSafe, New Object() {handler, sender, e, wpfCall})
            Finally
                For index As Integer = 1 To containerItemCount
                    Monitor.Enter(container)
                Next
                For index As Integer = 1 To itemCount
                    Monitor.Enter(sender)
                Next
            End Try
        End Sub

        Private ReadOnly _listChangedThreadSafe As Action(Of ListChangedEventHandler, Object, ListChangedEventArgs, Boolean) = AddressOf ListChangedThreadSafe

        ''' <summary>
        ''' Same handler call, dispatcher wait and Reset retry as the collection variant, for list
        ''' change events.
        ''' </summary>
        Public Sub ListChangedThreadSafe(handler As ListChangedEventHandler, sender As Object, e As ListChangedEventArgs, wpfCall As Boolean)
            Try
                handler.Invoke(sender, e)
                If wpfCall Then Dispatcher.CurrentDispatcher.Invoke(Sub()
                                                                    End Sub, DispatcherPriority.Render)

            Catch ex As Exception ' when awaitQueue list contains entries and is modified until it's empty e.g. it may occur an exception which is ignored
                If e IsNot _listChangedReset Then
                    Try
                        handler.Invoke(sender, _listChangedReset)
                    Catch

                    End Try
                End If
            End Try
        End Sub

        ''' <summary>
        ''' An InvalidOperationException was thrown during DebugView creation of CTypedList(Of MODEL.ModelRowBase). This and the inherited classes (Of T) have been ported but with an error message. New ListChangedEvents where introduced with overhauled code generation recently. In design time all columns will be collected. Especially in CTAbrechnDiag all columns where added resulting  a huge running not responsive debug proxy.
        ''' </summary>
        Public Sub CheckEnumerableDebugView()

        End Sub

        ''' <summary>
        ''' These factories only forward to the constructors of the generic ListChangedEventArgs
        ''' with the same arguments.
        ''' </summary>
        Public Function CreateListChangedEventArgs(Of TItem)(item As TItem, listChangedType As ListChangedType, newIndex As Integer) As ComponentModel.Generic.ListChangedEventArgs(Of TItem)
            Return New ComponentModel.Generic.ListChangedEventArgs(Of TItem)(item, listChangedType, newIndex)
        End Function

        Public Function CreateListChangedEventArgs(Of TItem)(item As TItem, listChangedType As ListChangedType, pd As PropertyDescriptor) As ComponentModel.Generic.ListChangedEventArgs(Of TItem)
            Return New ComponentModel.Generic.ListChangedEventArgs(Of TItem)(item, listChangedType, pd)
        End Function

        Public Function CreateListChangedEventArgs(Of TItem)(item As TItem, listChangedType As ListChangedType, newIndex As Integer, oldIndex As Integer) As ComponentModel.Generic.ListChangedEventArgs(Of TItem)
            Return New ComponentModel.Generic.ListChangedEventArgs(Of TItem)(item, listChangedType, newIndex, oldIndex)
        End Function

        Public Function CreateListChangedEventArgs(Of TItem)(item As TItem, listChangedType As ListChangedType, newIndex As Integer, pd As PropertyDescriptor) As ComponentModel.Generic.ListChangedEventArgs(Of TItem)
            Return New ComponentModel.Generic.ListChangedEventArgs(Of TItem)(item, listChangedType, newIndex, pd)
        End Function

        Public Function CreateListChangedEventArgs(Of TItem)(item As TItem, oldItem As TItem, index As Integer) As ComponentModel.Generic.ListChangedEventArgs(Of TItem)
            Return New ComponentModel.Generic.ListChangedEventArgs(Of TItem)(item, oldItem, index)
        End Function

        ''' <summary>
        ''' For each row state, which version to read for a requested one: Added and Unchanged rows
        ''' always read Current, Deleted rows Original, and Detached rows Proposed. Modified rows
        ''' keep Original and read Current for every other request.
        ''' </summary>
        Private _rowVersionMappings As New Dictionary(Of DataRowState, Dictionary(Of DataRowVersion, DataRowVersion)) From {
            {DataRowState.Added, CreateSingleVersionMapper(DataRowVersion.Current)},
            {DataRowState.Deleted, CreateSingleVersionMapper(DataRowVersion.Original)},
            {DataRowState.Detached, CreateSingleVersionMapper(DataRowVersion.Proposed)},
            {DataRowState.Modified, New Dictionary(Of DataRowVersion, DataRowVersion) From {
                {DataRowVersion.Current, DataRowVersion.Current},
                {DataRowVersion.[Default], DataRowVersion.Current},
                {DataRowVersion.Original, DataRowVersion.Original},
                {DataRowVersion.Proposed, DataRowVersion.Current}
            }},
            {DataRowState.Unchanged, CreateSingleVersionMapper(DataRowVersion.Current)}
        }

        ''' <summary>
        ''' Maps all four requestable versions to the one given version.
        ''' </summary>
        Private Function CreateSingleVersionMapper(version As DataRowVersion) As Dictionary(Of DataRowVersion, DataRowVersion)
            Return New Dictionary(Of DataRowVersion, DataRowVersion) From {
                {DataRowVersion.Current, version},
                {DataRowVersion.[Default], version},
                {DataRowVersion.Original, version},
                {DataRowVersion.Proposed, version}
            }
        End Function

        ''' <summary>
        ''' Example: a Modified row asked for Proposed reads Current, and a Deleted row asked for
        ''' Default reads Original; a Nothing row gives the preferred version back unchanged.
        ''' </summary>
        Public Function GetBestFitRowVersion(row As DataRow, Optional preferredVersion As DataRowVersion = DataRowVersion.Default) As DataRowVersion
            If row Is Nothing Then Return preferredVersion
            Return _rowVersionMappings(row.RowState)(preferredVersion)
        End Function

        ''' <summary>
        ''' Writes a value by column name. When the table lacks the column, a DataSet table named
        ''' like the column and nested below this table takes the value in its VALUEDB column. The
        ''' first child row is used, or one is created with a new PKEY and IDX 0 and attached to
        ''' this row, and missing PKEY, IDX and VALUEDB columns are added to the child table.
        ''' </summary>
        Public Sub SetItem(row As DataRow, columnName As String, value As Object)
            Dim table As DataTable = row.Table
            Dim column As DataColumn = table.Columns(columnName)
            If column Is Nothing Then
                Dim ds As DataSet = table.DataSet
                If ds IsNot Nothing Then
                    Dim pvwTable As DataTable = ds.Tables(columnName)
                    If pvwTable IsNot Nothing Then
                        For Each rel As DataRelation In pvwTable.ParentRelations
                            If rel.Nested AndAlso rel.ParentTable Is table Then
                                Dim pvwRows() As DataRow = row.GetChildRows(rel)
                                If pvwRows Is Nothing OrElse pvwRows.Length = 0 Then
                                    Dim newRow As DataRow = pvwTable.NewRow
                                    ' The If operator evaluates Add only when the column is
                                    ' missing, so an existing column is reused; the key is a new
                                    ' GUID in N format, 32 hex digits without hyphens.
                                    newRow(If(pvwTable.Columns("PKEY"), pvwTable.Columns.Add("PKEY"))) = Guid.NewGuid.ToString("N")
                                    newRow(If(pvwTable.Columns("IDX"), pvwTable.Columns.Add("IDX", GetType(Integer)))) = 0
                                    ' The parent link is set before the row is added, so the
                                    ' nested relation already holds when the row enters the table.
                                    newRow.SetParentRow(row)
                                    ' From here on row means the child row, which the final write
                                    ' targets.
                                    row = CommonFunctions.Self(newRow)
                                    pvwTable.Rows.Add(row)
                                Else
                                    row = pvwRows(0)
                                End If
                                column = If(pvwTable.Columns("VALUEDB"), pvwTable.Columns.Add("VALUEDB"))
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
            If column Is Nothing Then
                ' Reached with the name alone when neither the table nor a nested table has the
                ' column; the DataRow indexer then throws ArgumentException for the unknown name.
                row(columnName) = value
            Else
                row(column) = value
            End If
        End Sub

        ''' <summary>
        ''' Returns its argument unchanged.
        ''' </summary>
        Public Function Self(Of TResult)(value As TResult) As TResult
            Return value
        End Function

#End Region

#Region "MEMORY"

        ''' <summary>
        ''' Returns the nearest bucket size for the requested capacity. Bucket sizes are prime numbers that have been collected by trial and error.
        ''' They doubles with half a percent more than the previous product. It can be assumed that a nearest bucket size with less than half a percent 
        ''' difference will close a trial and error measurement of a nearest bucket size from smaller and greater numbers. If the number of 
        ''' elements collected in a data structure will be bound by two of these bucket sizes a corresponding number of main markers can be respected
        ''' to dice elements for faster access if search queries apply to keys.
        ''' </summary>
        Private ReadOnly _nearestBucketSizes() As Integer = {3, 7, 17, 37, 79, 163, 331, 673, 1361, 2729, 5471, 10949, 21911, 43853, 87719, 175447, 350899, 701819,
                                                             1403641, 2807303, 5614657, 11229331, 22458671, 44917381, 89478481
                                                            }
        ''' <summary>
        ''' Index of the last entry in the 25-entry size table.
        ''' </summary>
        Private Const _nearestBucketSizeUBound As Integer = 24

        ''' <summary>
        ''' Returns the smallest size in the table that is not below capacity, clamped to the first
        ''' and last entries. Both ends are handled first, so the binary search covers indexes 1 to
        ''' 23; without an exact hit, lBound ends one past uBound and uBound + 1 is the first larger
        ''' entry.
        ''' </summary>
        Public Function NearestBucketSize(capacity As Integer) As Integer
            Dim lBound As Integer
            Dim uBound As Integer
            Dim index As Integer

            If capacity <= _nearestBucketSizes(0) Then
                Return _nearestBucketSizes(0)
            ElseIf capacity >= _nearestBucketSizes(_nearestBucketSizeUBound) Then
                Return _nearestBucketSizes(_nearestBucketSizeUBound)
            Else
                lBound = 1
                uBound = 23
                Do
                    index = (lBound + uBound) >> 1
                    If _nearestBucketSizes(index) < capacity Then
                        lBound = index + 1
                    ElseIf _nearestBucketSizes(index) > capacity Then
                        uBound = index - 1
                    Else
                        Return _nearestBucketSizes(index)
                    End If
                Loop While lBound <= uBound
            End If

            ' Example: capacity 100 probes 21911, 331, 37, 79 and 163, ends with lBound 5 and
            ' uBound 4, and returns 163.
            Return _nearestBucketSizes(uBound + 1)
        End Function

#End Region

#Region "MODEL"

        ''' <summary>
        ''' Reads the ColFunction extended property. A non-empty string comes back as is. An empty
        ''' or Nothing entry gives the empty string when allowEmpty is set and Nothing otherwise. A
        ''' missing entry, a Nothing column or a value that cannot be turned into a String gives
        ''' Nothing.
        ''' </summary>
        Public Function GetColumnFunction(column As ObroFen.Data.ModelColumn, Optional allowEmpty As Boolean = False) As String
            If column Is Nothing = False AndAlso column.ExtendedProperties.ContainsKey("ColFunction") Then
                Try
                    Dim functionName As String = CType(column.ExtendedProperties("ColFunction"), String)
                    If String.IsNullOrEmpty(functionName) = False Then
                        Return functionName
                    ElseIf allowEmpty Then
                        Return String.Empty
                    End If
                Catch
                End Try
            End If

            Return Nothing
        End Function

        ''' <summary>
        ''' Nothing removes the entry; an empty string is stored and later reads back as empty when
        ''' allowEmpty is set.
        ''' </summary>
        Public Sub SetColumnFunction(column As ObroFen.Data.ModelColumn, value As String)
            If column IsNot Nothing Then
                With column.ExtendedProperties
                    If value IsNot Nothing Then
                        .Item("ColFunction") = value
                    Else
                        .Remove("ColFunction")
                    End If
                End With
            End If
        End Sub

        ''' <summary>
        ''' Finds a column's role. The field info column itself is KEY. For field info tables keyed
        ''' by IDDB or VALUEDB, the matching default map assigns roles by column name. When that
        ''' gives nothing, the Lib04 GetColumnFunction for column and row decides, and Nothing ends
        ''' as the empty string. Example: with VALUEDB as field info column, VALUE gives DESC and
        ''' IDDB gives IDDB.
        ''' </summary>
        Public Function GetColumnFunction(column As DataColumn, row As DataRow, Optional fieldInfoColumnName As String = Nothing) As String
            Dim result As String = Nothing

            ' An empty field info name matches no column, since columns with an empty name are
            ' skipped.
            If fieldInfoColumnName Is Nothing Then fieldInfoColumnName = String.Empty
            If column IsNot Nothing AndAlso Not String.IsNullOrEmpty(column.ColumnName) Then
                Dim columnName As String = column.ColumnName
                If String.Equals(columnName, fieldInfoColumnName, StringComparison.InvariantCultureIgnoreCase) Then
                    result = "KEY"

                    ' to restore missing default settings from version 2 legacy code
                    ' therefore for newly build tables missing ColFunc settings are
                    ' assumed to be default key and value columns for FieldInfo tables
                ElseIf String.Equals(fieldInfoColumnName, "IDDB", StringComparison.InvariantCultureIgnoreCase) Then
                    SyncLock _defaultIdColumnFunctions
                        If Not _defaultIdColumnFunctions.TryGetValue(columnName, result) Then
                            result = Nothing
                        End If
                    End SyncLock
                ElseIf String.Equals(fieldInfoColumnName, "VALUEDB", StringComparison.InvariantCultureIgnoreCase) Then
                    SyncLock _defaultValueColumnFunctions
                        If Not _defaultValueColumnFunctions.TryGetValue(columnName, result) Then
                            result = Nothing
                        End If
                    End SyncLock
                End If

                ' either get column function from default values
                ' or from the extended property
                If String.IsNullOrEmpty(result) Then result = Lib04.Common.CommonFunctions.CommonFunctions.GetColumnFunction(column, row)

            End If

            Return If(result, String.Empty)
        End Function

        ''' <summary>
        ''' Same role lookup for model columns. Without a default role the ColFunction property is
        ''' used, and without that property the column's own name. Example: a column PRICE with no
        ''' property and no field info column yields PRICE, while one whose property is empty yields
        ''' the empty string.
        ''' </summary>
        Public Function GetColumnFunction(column As ObroFen.Data.ModelColumn, Optional fieldInfoColumnName As String = Nothing) As String
            Dim result As String = Nothing

            If fieldInfoColumnName Is Nothing Then fieldInfoColumnName = String.Empty
            If column IsNot Nothing AndAlso Not String.IsNullOrEmpty(column.Name) Then
                Dim columnName As String = column.Name
                If String.Equals(columnName, fieldInfoColumnName, StringComparison.InvariantCultureIgnoreCase) Then
                    result = "KEY"

                    ' to restore missing default settings from version 2 legacy code
                    ' therefore for newly build tables missing ColFunc settings are
                    ' assumed to be default key and value columns for FieldInfo tables
                ElseIf String.Equals(fieldInfoColumnName, "IDDB", StringComparison.InvariantCultureIgnoreCase) Then
                    SyncLock _defaultIdColumnFunctions
                        If Not _defaultIdColumnFunctions.TryGetValue(columnName, result) Then
                            result = Nothing
                        End If
                    End SyncLock
                ElseIf String.Equals(fieldInfoColumnName, "VALUEDB", StringComparison.InvariantCultureIgnoreCase) Then
                    SyncLock _defaultValueColumnFunctions
                        If Not _defaultValueColumnFunctions.TryGetValue(columnName, result) Then
                            result = Nothing
                        End If
                    End SyncLock
                End If

                ' either get column function from default values
                ' or from the extended property
                If String.IsNullOrEmpty(result) Then result = If(GetColumnFunction(column, True), column.Name)

            End If

            Return If(result, String.Empty)
        End Function

        ''' <summary>
        ''' When LISTING and derived are loaded custom from a given JSON the table has no data request (from SQL). The table will not hold a FIELDINFOREQUEST reference
        ''' und therefore no technique to identify the primary key is available. When LISTING is a possible pending table it's only open because it holds more
        ''' information and is thus binded to DataViews and ModelViews of other tables.
        ''' </summary>
        ''' <param name="table"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetPKeyColumn(table As DataSource.JSONProvider.Table) As DataSource.JSONProvider.Column
            ' Tries in order: a column whose ColFunction is KEY, ignoring case; then
            ' ¤RowIdentifier for LISTING when the source has no FIELDINFOREQUEST table and for any
            ' table whose name starts with LISTINGST; then PKEY, ID and ¤RowIdentifier. A Nothing
            ' table or none of these gives Nothing.
            If table Is Nothing Then Return Nothing
            Dim result As DataSource.JSONProvider.Column = GetColumnWithExtendedProperty(table, "ColFunction", "KEY")
            ' AndAlso binds tighter than OrElse, so the LISTINGST test stands on its own and does
            ' not need the FIELDINFOREQUEST condition.
            If result Is Nothing AndAlso (String.Equals(table.TableName, "LISTING", StringComparison.OrdinalIgnoreCase) AndAlso (table.Source Is Nothing OrElse table.Source("FIELDINFOREQUEST") Is Nothing) OrElse table.TableName.StartsWith("LISTINGST", StringComparison.OrdinalIgnoreCase)) Then
                If table.ContainsColumn("¤RowIdentifier") Then result = table("¤RowIdentifier")
            End If
            If result Is Nothing Then
                If table.ContainsColumn("PKEY") Then
                    result = table("PKEY")
                ElseIf table.ContainsColumn("ID") Then
                    result = table("ID")
                ElseIf table.ContainsColumn("¤RowIdentifier") Then
                    result = table("¤RowIdentifier")
                End If
            End If
            Return result
        End Function

        ''' <summary>
        ''' Returns the first column, in column order, whose entry equals the value; the comparison
        ''' is a late-bound Object = String comparison.
        ''' </summary>
        Public Function GetColumnWithExtendedProperty(mt As ObroFen.Data.ModelTable, extendedPropertyName As String, extendedPropertyValue As String) As ObroFen.Data.ModelColumn
            For Each column As ObroFen.Data.ModelColumn In mt.Columns
                If column.ExtendedProperties.ContainsKey(extendedPropertyName) AndAlso column.ExtendedProperties(extendedPropertyName) = extendedPropertyValue Then
                    Return column
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Returns the first column whose property equals fkt ignoring case; a Nothing table or no
        ''' match gives Nothing.
        ''' </summary>
        Public Function GetColumnWithExtendedProperty(dt As ObroFen.Data.DataSource.JSONProvider.Table, [property] As String, fkt As String) As ObroFen.Data.DataSource.JSONProvider.Column
            If dt Is Nothing = False Then
                For Each dc As ObroFen.Data.DataSource.JSONProvider.Column In dt.Columns
                    If dc.ExtendedProperties.ContainsKey([property]) AndAlso String.Compare(CType(dc.ExtendedProperties([property]), String), fkt, True) = 0 Then
                        Return dc
                    End If
                Next
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' A definition is a table name on the first line and an optional row filter on the second.
        ''' With a filter, the filtered copy is named after the whole definition and converted by
        ''' TableBuilder; otherwise the JSON table is converted by JsonTableBuilder. The rows
        ''' collection of the result is returned. An unknown table, an empty definition or any
        ''' exception gives Nothing.
        ''' </summary>
        <Extension()>
        Public Function CreateValueList(source As DataSource.JSONProvider.Source, valueListDefinition As String) As ModelRowCollection
            Try
                ' Carriage returns are dropped before splitting on line feeds, so both line-end
                ' styles work; Nothing equals the empty string here and skips the split.
                Dim values() As String = If(valueListDefinition = "", Nothing, valueListDefinition.Replace(vbCr, "").Split(vbLf))
                If values IsNot Nothing AndAlso values.Length > 0 AndAlso source.ContainsTable(values(0)) Then
                    Dim dt As DataSource.JSONProvider.Table = source(values(0))
                    If values.Length > 1 AndAlso values(1) <> "" Then
                        Dim pvTable As DataTable = dt.FilterTable(values(1))
                        pvTable.TableName = valueListDefinition
                        Return TableBuilder.Convert(pvTable, True)._rows
                    End If
                    Return JsonTableBuilder.Convert(dt, True)._rows
                End If

            Catch

            End Try

            Return Nothing
        End Function

        ''' <summary>
        ''' True only for a non-empty string in the ValueList property of a column that belongs to a
        ''' table inside a DataSet.
        ''' </summary>
        Public Function ContainsValueListDefinition(column As DataColumn) As Boolean
            Dim valueList As Object = If(column Is Nothing OrElse column.Table Is Nothing OrElse column.Table.DataSet Is Nothing OrElse Not column.ExtendedProperties.ContainsKey("ValueList"), Nothing, column.ExtendedProperties("ValueList"))
            Return TypeOf valueList Is String AndAlso CStr(valueList) <> ""
        End Function

        ''' <summary>
        ''' Same test for model columns, with no requirement on table or set.
        ''' </summary>
        Public Function ContainsValueListDefinition(column As ObroFen.Data.ModelColumn) As Boolean
            Dim valueList As Object = If(column Is Nothing, Nothing, column.ExtendedProperties("ValueList"))
            Return TypeOf valueList Is String AndAlso CStr(valueList) <> ""
        End Function

        ''' <summary>
        ''' Same definition format as the JSONProvider variant; the filter runs through a DataView
        ''' over current rows, and the result is copied into a new table named after the definition.
        ''' </summary>
        Public Function CreateValueList(ds As DataSet, valueListDefinition As String) As ModelRowCollection
            Try

                Dim values() As String = If(valueListDefinition = "", Nothing, valueListDefinition.Replace(vbCr, "").Split(vbLf))
                If values IsNot Nothing AndAlso values.Length > 0 AndAlso ds.Tables.Contains(values(0)) Then

                    Dim dt As DataTable = ds.Tables(values(0))
                    If values.Length > 1 AndAlso values(1) <> "" Then
                        Dim dv As New DataView(dt, values(1), Nothing, DataViewRowState.CurrentRows)
                        dt = dv.ToTable()
                        dt.TableName = valueListDefinition
                    End If
                    Return TableBuilder.Convert(dt, True)._rows
                End If

            Catch

            End Try

            Return Nothing
        End Function

        Public ReadOnly Property ValueListDefinition(column As ObroFen.Data.ModelColumn) As String
            Get
                ' A Nothing column or a missing property gives Nothing.
                Return CStr(column?.ExtendedProperties("ValueList"))
            End Get
        End Property

#End Region

#Region "OBJECT HELPER"

        ''' <summary>
        ''' A row is returned as is; anything else that leads to a row collection gives that
        ''' collection's first row, or Nothing when it is empty.
        ''' </summary>
        Public Function TryGetModelRowBase(value As Object) As ModelRowBase
            If TypeOf value Is ModelRowBase Then Return CType(value, ModelRowBase)
            Dim container As ModelRowCollection = TryGetModelRowCollection(value)
            Return If(container Is Nothing OrElse container.Count = 0, Nothing, container(0))
        End Function

        ''' <summary>
        ''' A collection is returned as is; otherwise the rows of the container found for the value.
        ''' </summary>
        Public Function TryGetModelRowCollection(value As Object) As ModelRowCollection
            If TypeOf value Is ModelRowCollection Then Return CType(value, ModelRowCollection)
            Dim container As ModelRowContainer = TryGetModelRowContainer(value)
            Return If(container Is Nothing, Nothing, container._rows)
        End Function

        ''' <summary>
        ''' Rows and columns report their container, a collection reports its own, and values of any
        ''' other type give Nothing.
        ''' </summary>
        Public Function TryGetModelRowContainer(value As Object) As ModelRowContainer
            If TypeOf value Is ModelRowBase Then Return CType(value, ModelRowBase).Container
            If TypeOf value Is ModelColumn Then Return CType(value, ModelColumn).Container
            If TypeOf value Is ModelRowContainer Then Return CType(value, ModelRowContainer)
            If TypeOf value Is ModelRowCollection Then Return CType(value, ModelRowCollection).Container
            Return Nothing
        End Function

        ''' <summary>
        ''' The table the value's container is based on, or Nothing without a container.
        ''' </summary>
        Public Function TryGetModelTable(value As Object) As Global.ObroFen.Data.ModelTable
            Dim container As ModelRowContainer = TryGetModelRowContainer(value)
            Return If(container Is Nothing, Nothing, container.BasedOn)
        End Function

        ''' <summary>
        ''' A table leads to its default view, a view is returned itself, and other containers give
        ''' Nothing.
        ''' </summary>
        Public Function TryGetModelView(value As Object) As Global.ObroFen.Data.ModelView
            Dim container As ModelRowContainer = TryGetModelRowContainer(value)
            If TypeOf container Is Global.ObroFen.Data.ModelTable Then Return CType(container, Global.ObroFen.Data.ModelTable).DefaultView
            Return TryCast(container, Global.ObroFen.Data.ModelView)
        End Function

        ''' <summary>
        ''' Only a Specialized.ModelView knows its document; every other view gives Nothing.
        ''' </summary>
        Public Function TryGetModelDocument(value As Object) As ObroFen.Data.Specialized.ModelDocument
            Dim view As Global.ObroFen.Data.ModelView = TryGetModelView(value)
            If TypeOf view Is ObroFen.Data.Specialized.ModelView Then Return CType(view, ObroFen.Data.Specialized.ModelView).Document
            Return Nothing
        End Function

#End Region

#Region "PERSISTENCE"

        ''' <summary>
        ''' Writes the properties as an array of objects with Key, Value and Type. Value holds the
        ''' JSON text of the value as a string, so it is encoded twice. Type holds the full runtime
        ''' type name and is left out for Nothing values, whose Value is the text null. Example:
        ''' Width 5 is written as Key Width, Value "5", Type System.Int32.
        ''' </summary>
        Public Sub JSONSerialize(props As ObroFen.Collections.ExtendedPropertiesCollection, ByRef writer As Newtonsoft.Json.JsonTextWriter)
            writer.WriteStartArray()

            For Each entry In props
                ' Each entry is cast to KeyValuePair(Of String, Object); entries of another shape
                ' make the cast throw.
                Dim kvp As KeyValuePair(Of String, Object) = CType(entry, KeyValuePair(Of String, Object))

                writer.WriteStartObject()
                writer.WritePropertyName("Key")
                writer.WriteValue(kvp.Key)

                writer.WritePropertyName("Value")
                writer.WriteValue(Newtonsoft.Json.JsonConvert.SerializeObject(kvp.Value, New JsonSerializerSettings With {.Formatting = Newtonsoft.Json.Formatting.None}))
                If kvp.Value IsNot Nothing Then
                    writer.WritePropertyName("Type")
                    writer.WriteValue(kvp.Value.GetType.ToString)
                End If

                writer.WriteEndObject()
            Next

            writer.WriteEndArray()
        End Sub

        ''' <summary>
        ''' Writes an array with one object per relation, in collection order.
        ''' </summary>
        Public Sub JSONSerialize(relations As ModelRelationCollection, ByRef writer As Newtonsoft.Json.JsonTextWriter)
            writer.WriteStartArray()

            For Each relation In relations
                JSONSerialize(relation, writer)
            Next

            writer.WriteEndArray()
        End Sub

        ''' <summary>
        ''' Tables and columns are written by name only, followed by the Nested flag.
        ''' </summary>
        Public Sub JSONSerialize(relation As ModelRelation, ByRef writer As Newtonsoft.Json.JsonTextWriter)
            writer.WriteStartObject()

            writer.WritePropertyName("ParentTable")
            writer.WriteValue(relation.ParentTable.Name)

            writer.WritePropertyName("ParentColumn")
            writer.WriteValue(relation.ParentColumn.Name)

            writer.WritePropertyName("ChildTable")
            writer.WriteValue(relation.ChildTable.Name)

            writer.WritePropertyName("ChildColumn")
            writer.WriteValue(relation.ChildColumn.Name)

            writer.WritePropertyName("Nested")
            writer.WriteValue(relation.Nested)

            writer.WriteEndObject()
        End Sub

#End Region

#Region "PROPERTY CHANGED"

        ''' <summary>
        ''' Forwards to PropertyChangedEventArgs.Create, keeping the old and new value with the
        ''' property name.
        ''' </summary>
        Public Function CreatePropertyChangedEventArgs(Of TProperty)(propertyName As String, oldValue As TProperty, newValue As TProperty) As ComponentModel.PropertyChangedEventArgs(Of TProperty)
            Return ComponentModel.PropertyChangedEventArgs.Create(Of TProperty)(propertyName, oldValue, newValue)
        End Function

        ''' <summary>
        ''' Built once at module initialization by an immediately invoked lambda: each property name
        ''' of IStatusViewProviderEx maps to itself, matched ignoring case. GetProperties on an
        ''' interface returns only the properties it declares, not those of interfaces it inherits.
        ''' </summary>
        Private _statusViewProviderProperties As Dictionary(Of String, String) = (
            Function() As Dictionary(Of String, String)
                Dim pdCollection() As Reflection.PropertyInfo = GetType(IStatusViewProviderEx).GetProperties
                Dim nToUb As Integer = pdCollection.Length
                Dim result As New Dictionary(Of String, String)(nToUb, System.StringComparer.OrdinalIgnoreCase)

                For index As Integer = 0 To nToUb - 1
                    result(pdCollection(index).Name) = pdCollection(index).Name
                Next
                Return result
            End Function
        )()

        ''' <summary>
        ''' Gets back all available properties from the interface <c>IStatusViewProviderEx</c>.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property StatusViewProviderProperties() As String()
            Get
                ' Names in their declared casing, in a new array on every call.
                Return _statusViewProviderProperties.Values.ToArray
            End Get
        End Property

        Public ReadOnly Property IsStatusViewProviderProperty(propertyName As String) As Boolean
            Get
                ' Case-insensitive test; Nothing or empty names give False.
                Return Not String.IsNullOrEmpty(propertyName) AndAlso _statusViewProviderProperties.ContainsKey(propertyName)
            End Get
        End Property

#End Region

#Region "PROVIDER"

        ''' <summary>
        ''' Default roles for field info tables keyed by IDDB: the ID-side columns get roles, such
        ''' as IDDB as KEY and ID as DESC, and the VALUE-side columns keep their own names.
        ''' </summary>
        Private _defaultIdColumnFunctions As New Dictionary(Of String, String)(10, System.StringComparer.OrdinalIgnoreCase) From {
            {"IDDB", "KEY"},
            {"ID", "DESC"},
            {"IDFIC", "CONTEXT"},
            {"IDINFOCONDPARAM", "INFOCONDPARAM"},
            {"IDQMODE", "QMODE"},
            {"VALUE", "VALUE"},
            {"VALUEDB", "VALUEDB"},
            {"VALUEFIC", "VALUEFIC"},
            {"VALUEINFOCONDPARAM", "VALUEINFOCONDPARAM"},
            {"VALUEQMODE", "VALUEQMODE"}
        }

        ''' <summary>
        ''' The mirror image for tables keyed by VALUEDB: the VALUE-side columns get the roles and
        ''' the ID-side columns keep their names.
        ''' </summary>
        Private _defaultValueColumnFunctions As New Dictionary(Of String, String)(10, System.StringComparer.OrdinalIgnoreCase) From {
            {"VALUEDB", "KEY"},
            {"VALUE", "DESC"},
            {"VALUEFIC", "CONTEXT"},
            {"VALUEINFOCONDPARAM", "INFOCONDPARAM"},
            {"VALUEQMODE", "QMODE"},
            {"ID", "ID"},
            {"IDDB", "IDDB"},
            {"IDFIC", "IDFIC"},
            {"IDINFOCONDPARAM", "IDINFOCONDPARAM"},
            {"IDQMODE", "IDQMODE"}
        }

        ''' <summary>
        ''' Guards the comparer cache and is handed out through SyncObject, so callers can lock on
        ''' the same object.
        ''' </summary>
        Private _syncObject As Object = New Object

        Public ReadOnly Property SyncObject As Object
            Get
                Return _syncObject
            End Get
        End Property

#End Region

#Region "TABLE"

        ''' <summary>
        ''' Returns DataTable.Copy. When that throws, the table is rebuilt by hand: columns with
        ''' name, type and extended properties, the primary key by column name, the rows with their
        ''' row states, and the table's extended properties.
        ''' </summary>
        Public Function SafeCopy(dt As DataTable) As DataTable
            Try
                Return dt.Copy
            Catch ex As Exception
                Dim newDataTable As New DataTable(dt.TableName)
                ' BeginLoadData turns off notifications, index upkeep and constraint checks until
                ' EndLoadData.
                newDataTable.BeginLoadData()
                For Each column As DataColumn In dt.Columns
                    With newDataTable.Columns.Add(column.ColumnName, column.DataType).ExtendedProperties
                        For Each entry As DictionaryEntry In column.ExtendedProperties
                            .Add(entry.Key, entry.Value)
                        Next
                    End With
                Next
                If dt.PrimaryKey Is Nothing = False Then
                    ' With the key set before loading, LoadDataRow updates an existing row with
                    ' the same key instead of adding a second one.
                    newDataTable.PrimaryKey = (From dc As DataColumn In dt.PrimaryKey Select newDataTable.Columns(dc.ColumnName)).ToArray
                End If

                For Each row As DataRow In dt.Rows
                    Select Case row.RowState
                        Case DataRowState.Added
                            ' acceptChanges False leaves the loaded row in state Added.
                            newDataTable.LoadDataRow(row.ItemArray, False)

                        Case DataRowState.Deleted
                            ' A deleted row only exposes its original values; loaded as accepted
                            ' and then deleted, it becomes Deleted again.
                            newDataTable.LoadDataRow((From dc As DataColumn In dt.Columns Select row(dc, DataRowVersion.Original)).ToArray, True).Delete()

                        Case DataRowState.Modified
                            ' Loaded with the original values and accepted, then given the current
                            ' values, the row ends Modified with both versions as in the source.
                            newDataTable.LoadDataRow((From dc As DataColumn In dt.Columns Select row(dc, DataRowVersion.Original)).ToArray, True).ItemArray = row.ItemArray

                        Case DataRowState.Unchanged
                            ' Loaded with acceptChanges True, so the row stays Unchanged.
                            newDataTable.LoadDataRow(row.ItemArray, True)

                    End Select
                Next

                ' The indexer overwrites, so table-level entries are copied without clashing.
                For Each entry As DictionaryEntry In dt.ExtendedProperties
                    newDataTable.ExtendedProperties(entry.Key) = entry.Value
                Next

                newDataTable.EndLoadData()
                Return newDataTable
            End Try
        End Function

#End Region

    End Module

End Namespace
