' Implements a keyed tree where each node holds a Value and a lazily created dictionary of child
' nodes, reached by key paths that the Child property creates on demand. Nodes built through Child
' share one TreeSettings object, so a tree has one comparer, one lock object and one value
' factory, and each new node gets its Value from that factory. Reads and writes of the children
' dictionaries are done under SyncLock on the shared lock object. Grafting another tree with the
' Child setter rewrites the lock object throughout that subtree so both trees serialize on one
' lock. A second class builds a branch/leaf tree on a four-parameter base, with a helper subclass
' whose leaves come from a parameterless constructor.
Imports System.Runtime.CompilerServices
Imports ObroFen.Common.Enums

Namespace Collections.Generic

    Public NotInheritable Class Tree(Of TKey, TValue)
        Implements IEnumerable(Of KeyValuePair(Of TKey, Tree(Of TKey, TValue)))

        ''' <summary>
        ''' Stays Nothing until a child is added, so leaf nodes carry no dictionary; readers check
        ''' for Nothing first, and Clear resets it to Nothing.
        ''' </summary>
        Private _children As AllowNullDictionary(Of TKey, Tree(Of TKey, TValue)) = Nothing

        Private _settings As TreeSettings
        ''' <summary>
        ''' One instance is shared by a root and every node it creates, so changing SyncObject on it
        ''' affects all of those nodes at once; SyncObject is the only field that can change.
        ''' </summary>
        Private Class TreeSettings
            Public ReadOnly Comparer As IEqualityComparer(Of TKey)
            Public SyncObject As Object = New Object
            Public ReadOnly ValueFactory As TreeValueFactory(Of TKey, TValue)

            Public Sub New(equalityComparer As IEqualityComparer(Of TKey), factory As TreeValueFactory(Of TKey, TValue))
                Comparer = equalityComparer
                ValueFactory = factory
            End Sub
        End Class


        ''' <summary>
        ''' Passes True, so each node starts with a Value made by the default factory.
        ''' </summary>
        Public Sub New()
            Me.New(True)
        End Sub

        ''' <summary>
        ''' No value factory is given, so each node's Value stays the default of TValue until
        ''' assigned; the comparer is used for every children dictionary in the tree.
        ''' </summary>
        Public Sub New(comparer As IEqualityComparer(Of TKey))
            SetSettings(New TreeSettings(comparer, Nothing))
        End Sub

        ''' <summary>
        ''' With False there is neither a value factory nor a comparer.
        ''' </summary>
        Public Sub New(useDefaultValueFactory As Boolean)
            SetSettings(New TreeSettings(Nothing, If(useDefaultValueFactory, TreeValueFactory(Of TKey, TValue).DefaultFactory, Nothing)))
        End Sub

        ''' <summary>
        ''' The delegate is wrapped by CreateFactory and runs once for each node as it is created.
        ''' </summary>
        Public Sub New(fnCreateValue As Func(Of TValue))
            SetSettings(New TreeSettings(Nothing, TreeValueFactory(Of TKey, TValue).CreateFactory(fnCreateValue)))
        End Sub

        ''' <summary>
        ''' Used for new child nodes so they reuse the parent's settings object itself rather than a
        ''' copy.
        ''' </summary>
        Private Sub New(settings As TreeSettings)
            SetSettings(settings)
        End Sub


        ''' <summary>
        ''' Yields only direct children as key/subtree pairs, outside the lock; a node without a
        ''' dictionary returns the shared empty enumerator instead of allocating one.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator(Of KeyValuePair(Of TKey, Tree(Of TKey, TValue))) Implements IEnumerable(Of KeyValuePair(Of TKey, Tree(Of TKey, TValue))).GetEnumerator
            If _children IsNot Nothing Then _
                Return _children.GetEnumerator
            Return EmptyEnumerator.Instance
        End Function

        ''' <summary>
        ''' It holds no state, so one shared instance serves every empty node; MoveNext is always
        ''' False and Current is the default pair.
        ''' </summary>
        Private Class EmptyEnumerator
            Implements IEnumerator(Of KeyValuePair(Of TKey, Tree(Of TKey, TValue)))

            Public Shared ReadOnly Instance As New EmptyEnumerator

            Private Sub New()
            End Sub

            Public ReadOnly Property Current As KeyValuePair(Of TKey, Tree(Of TKey, TValue)) Implements IEnumerator(Of KeyValuePair(Of TKey, Tree(Of TKey, TValue))).Current
                Get
                    Return Nothing
                End Get
            End Property

            Public Sub Dispose() Implements IDisposable.Dispose
            End Sub

            Private ReadOnly Property IEnumerator_Current As Object Implements IEnumerator.Current
                Get
                    Return Nothing
                End Get
            End Property

            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                Return False
            End Function

            Public Sub Reset() Implements IEnumerator.Reset
            End Sub
        End Class

        Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.GetEnumerator()
        End Function



        ''' <summary>
        ''' Creates the dictionary with the tree's comparer on first use; the callers in this class
        ''' invoke it only while holding the lock, so one node cannot end up with two dictionaries.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function Children() As AllowNullDictionary(Of TKey, Tree(Of TKey, TValue))
            If _children Is Nothing Then _
                _children = New AllowNullDictionary(Of TKey, Tree(Of TKey, TValue))(_settings.Comparer)
            Return _children
        End Function

        ''' <summary>
        ''' Drops only this node's children; Value is kept, and detached subtrees keep the shared
        ''' settings object.
        ''' </summary>
        Public Sub Clear()
            SyncLock _settings.SyncObject
                _children = Nothing
            End SyncLock
        End Sub

        ''' <summary>
        ''' The getter walks the keys from this node and creates any missing node, so it never
        ''' returns Nothing; for example Child("a","b") on an empty tree adds "a" and then "b" under
        ''' it, each with a factory-made Value. Nothing or no keys returns this node itself.
        ''' </summary>
        Public Property Child(ParamArray keys As TKey()) As Tree(Of TKey, TValue)
            Get
                Dim node = Me
                SyncLock _settings.SyncObject
                    If keys IsNot Nothing Then
                        Dim childNode As Tree(Of TKey, TValue) = Nothing
                        For levels As Integer = 0 To keys.Length - 1
                            Dim key = keys(levels)
                            With node.Children
                                If Not .TryGetValue(key, childNode) Then
                                    childNode = New Tree(Of TKey, TValue)(node._settings)
                                    .Item(key) = childNode
                                End If
                            End With
                            node = childNode
                        Next
                    End If
                End SyncLock
                Return node
            End Get
            Set
                ' With no keys the setter does nothing, since a node cannot replace itself.
                Dim nKeysCount = If(keys Is Nothing, 0, keys.Length)
                If nKeysCount <= 0 Then _
                    Exit Property
                Dim node = Me
                SyncLock _settings.SyncObject
                    ' Assigning Nothing removes the node at the path; if an intermediate node is
                    ' missing it returns without creating anything.
                    If Value Is Nothing Then
                        For levels As Integer = 0 To nKeysCount - 2
                            ' TryGetValue writes the found child into node, so node moves down one
                            ' level per pass.
                            If node._children Is Nothing OrElse Not node._children.TryGetValue(keys(levels), node) Then _
                                Exit Property
                        Next
                        If node._children IsNot Nothing Then _
                            node._children.Remove(keys(nKeysCount - 1))
                    Else
                        Dim childNode As Tree(Of TKey, TValue) = Nothing
                        ' Value already has its own settings, so this call only replaces its lock
                        ' object, making the grafted subtree lock on this tree's object; its
                        ' comparer and value factory stay its own.
                        Value.SetSettings(_settings)
                        ' Intermediate nodes are created as in the getter, but the last key is
                        ' assigned directly, so a node already at that key is replaced.
                        For levels As Integer = 0 To nKeysCount - 2
                            Dim key = keys(levels)
                            With node.Children
                                If Not .TryGetValue(key, childNode) Then
                                    childNode = New Tree(Of TKey, TValue)(node._settings)
                                    .Item(key) = childNode
                                End If
                            End With
                            node = childNode
                        Next
                        node.Children.Item(keys(nKeysCount - 1)) = Value
                    End If
                End SyncLock
            End Set
        End Property

        ''' <summary>
        ''' No keys returns True, because the path then names this node. Intermediate keys are
        ''' followed without creating nodes, and only the last key is checked;
        ''' ContainsChild("a","b") is False when "a" is missing.
        ''' </summary>
        Public ReadOnly Property ContainsChild(ParamArray keys As TKey()) As Boolean
            Get
                Dim nKeysCount = If(keys Is Nothing, 0, keys.Length)
                Dim node = Me
                SyncLock _settings.SyncObject
                    If nKeysCount > 0 Then
                        For levels As Integer = 0 To nKeysCount - 2
                            Dim key = keys(levels)
                            If node._children Is Nothing OrElse Not node._children.TryGetValue(key, node) Then _
                                Return False
                        Next
                        Return node._children IsNot Nothing AndAlso node._children.ContainsKey(keys(nKeysCount - 1))
                    End If
                End SyncLock
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Counts direct children only, not deeper descendants.
        ''' </summary>
        Public ReadOnly Property Count As Integer
            Get
                SyncLock _settings.SyncObject
                    Return If(_children Is Nothing, 0, _children.Count)
                End SyncLock
            End Get
        End Property

        ''' <summary>
        ''' Returns False both when the key is absent and when this node has no dictionary.
        ''' </summary>
        Public Function RemoveChild(key As TKey) As Boolean
            SyncLock _settings.SyncObject
                Return _children IsNot Nothing AndAlso _children.Remove(key)
            End SyncLock
        End Function

        Public Function TryGetChild(key As TKey, ByRef child As Tree(Of TKey, TValue)) As Boolean
            SyncLock _settings.SyncObject
                Dim subTree As Tree(Of TKey, TValue) = Nothing
                If _children IsNot Nothing AndAlso _children.TryGetValue(key, subTree) Then
                    child = subTree
                    Return True
                Else
                    Return False
                End If
            End SyncLock
        End Function

        ''' <summary>
        ''' Follows the path without creating nodes; Nothing or an empty array succeeds with this
        ''' node itself.
        ''' </summary>
        Public Function TryGetChild(keys As TKey(), ByRef child As Tree(Of TKey, TValue)) As Boolean
            SyncLock _settings.SyncObject
                Dim node = Me
                If keys IsNot Nothing Then
                    For levels As Integer = 0 To keys.Length - 1
                        If node._children Is Nothing OrElse Not node._children.TryGetValue(keys(levels), node) Then _
                            Return False
                    Next
                End If
                child = node
                Return True
            End SyncLock
        End Function

        ''' <summary>
        ''' Value is read after TryGetChild has released the lock.
        ''' </summary>
        Public Function TryGetValue(key As TKey, ByRef value As TValue) As Boolean
            Dim subTree As Tree(Of TKey, TValue) = Nothing
            If TryGetChild(key, subTree) Then
                value = subTree.Value
                Return True
            Else
                Return False
            End If
        End Function

        Public Function TryGetValue(keys As TKey(), ByRef value As TValue) As Boolean
            Dim subTree As Tree(Of TKey, TValue) = Nothing
            If TryGetChild(keys, subTree) Then
                value = subTree.Value
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Returns unknown when this node has never had children; otherwise the result comes from
        ''' the dictionary's TryRemove.
        ''' </summary>
        Public Function TryRemoveChild(key As TKey, ByRef child As Tree(Of TKey, TValue)) As enumTryRemoveResult
            SyncLock _settings.SyncObject
                Return If(_children Is Nothing, enumTryRemoveResult.unknown, _children.TryRemove(key, child))
            End SyncLock
        End Function

        ''' <summary>
        ''' An empty path, a missing intermediate node and a missing dictionary all give unknown, so
        ''' callers cannot tell these cases apart.
        ''' </summary>
        Public Function TryRemoveChild(keys As TKey(), ByRef child As Tree(Of TKey, TValue)) As enumTryRemoveResult
            Dim nKeysCount = If(keys Is Nothing, 0, keys.Length)
            If nKeysCount <= 0 Then _
                Return enumTryRemoveResult.unknown
            Dim node = Me
            SyncLock _settings.SyncObject
                For levels As Integer = 0 To nKeysCount - 2
                    Dim key = keys(levels)
                    If node._children Is Nothing OrElse Not node._children.TryGetValue(key, node) Then _
                        Return enumTryRemoveResult.unknown
                Next
                Return If(node._children Is Nothing, enumTryRemoveResult.unknown, node._children.TryRemove(keys(nKeysCount - 1), child))
            End SyncLock
        End Function


        ''' <summary>
        ''' On a node without settings it stores them and creates Value from the factory, which is
        ''' the path every constructor takes; on a node that already has settings it only moves the
        ''' subtree onto the new lock object.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub SetSettings(settings As TreeSettings)
            If _settings Is Nothing Then
                _settings = settings
                If settings.ValueFactory IsNot Nothing Then
                    _Value = settings.ValueFactory.CreateValue()
                End If
            ElseIf _settings.SyncObject IsNot settings.SyncObject Then
                ' Breadth-first walk starting at this node.
                Dim pending As New Queue(Of Tree(Of TKey, TValue))

                Dim syncObject = settings.SyncObject

                ' iterate through all children in order to assign values

                Dim treeNode As Tree(Of TKey, TValue)
                pending.Enqueue(Me)
                While pending.Count <> 0
                    treeNode = pending.Dequeue()
                    ' Writes into the node's settings object, which other nodes may share, so
                    ' every node sharing it sees the new lock object at once.
                    treeNode._settings.SyncObject = syncObject
                    If treeNode._children IsNot Nothing Then
                        For Each childNode In treeNode._children.Values
                            ' Children that share an already updated settings object are skipped,
                            ' so only nodes with a separate settings object are queued.
                            If childNode._settings.SyncObject IsNot syncObject Then
                                pending.Enqueue(childNode)
                            End If
                        Next
                    End If
                End While
            End If
        End Sub

        ''' <summary>
        ''' Not guarded by the lock; filled at creation by the value factory when one exists.
        ''' </summary>
        Public Property Value As TValue

    End Class


    ''' <summary>
    ''' Closes the base's fourth type parameter over this class itself, so base members typed on it
    ''' return this tree type.
    ''' </summary>
    Public Class Tree(Of TBranchKey, TLeafKey, TLeafValue)
        Inherits Tree(Of TBranchKey, TLeafKey, TLeafValue, Tree(Of TBranchKey, TLeafKey, TLeafValue))

        Public Sub New()
        End Sub
        Public Sub New(fnCreateBranch As Func(Of TBranchKey, Tree(Of TBranchKey, TLeafKey, TLeafValue)), fnCreateLeaf As Func(Of TLeafKey, TLeafValue))
            MyBase.New(fnCreateBranch, fnCreateLeaf)
        End Sub

        ''' <summary>
        ''' Returns a tree whose leaf values come from the parameterless constructor of
        ''' TLeafValueAsNew, a type that must derive from TLeafValue.
        ''' </summary>
        Public Shared Function CreateTree(Of TLeafValueAsNew As {New, TLeafValue})() As Tree(Of TBranchKey, TLeafKey, TLeafValueAsNew)
            Return New NewLeafTree(Of TLeafValueAsNew)
        End Function
        ''' <summary>
        ''' Same as the overload above, but branches come from the caller's delegate.
        ''' </summary>
        Public Shared Function CreateTree(Of TLeafValueAsNew As {New, TLeafValue})(fnCreateBranch As Func(Of TBranchKey, Tree(Of TBranchKey, TLeafKey, TLeafValueAsNew))) As Tree(Of TBranchKey, TLeafKey, TLeafValueAsNew)
            Return New NewLeafTree(Of TLeafValueAsNew)(fnCreateBranch)
        End Function


        ''' <summary>
        ''' Constructs a new instance from this tree's branch and leaf factory delegates; nothing
        ''' else of this instance is passed in.
        ''' </summary>
        Public Overrides Function Clone() As Tree(Of TBranchKey, TLeafKey, TLeafValue)
            Return New Tree(Of TBranchKey, TLeafKey, TLeafValue)(_fnCreateBranch, _fnCreateLeaf)
        End Function

        ''' <summary>
        ''' Clone is overridden so a clone keeps the parameterless leaf factory, passing on only the
        ''' branch factory.
        ''' </summary>
        Private Class NewLeafTree(Of TLeafValueAsNew As {New, TLeafValue})
            Inherits Tree(Of TBranchKey, TLeafKey, TLeafValueAsNew)

            Public Sub New()
                ' Configures the base with its own CreateBranch method and a leaf factory that
                ' ignores the leaf key.
                Me.InitClass(AddressOf CreateBranch, Function(leafKey As TLeafKey) New TLeafValueAsNew)
            End Sub
            Public Sub New(fnCreateBranch As Func(Of TBranchKey, Tree(Of TBranchKey, TLeafKey, TLeafValueAsNew)))
                Me.InitClass(fnCreateBranch, Function(leafKey As TLeafKey) New TLeafValueAsNew)
            End Sub

            Public Overrides Function Clone() As Tree(Of TBranchKey, TLeafKey, TLeafValueAsNew)
                Return New NewLeafTree(Of TLeafValueAsNew)(_fnCreateBranch)
            End Function
        End Class


    End Class

End Namespace
