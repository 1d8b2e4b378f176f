' Implements a generic tree in which each node keeps keyed child branches of the derived tree type
' and keyed leaf values, with sealing and change notification that reach down through the
' hierarchy. Each node holds its branches in an observable dictionary. The handlers for that
' dictionary's changing and changed events keep each child's record of which parents hold it under
' which keys, then raise the event again from the node itself. Seal and Unseal go from a node into
' its two dictionaries and then recurse into each direct child branch. A companion factory type
' builds values from a supplied delegate or, through reflection, from a parameterless constructor.
Imports System.ComponentModel
Imports ObroFen.Common.Enums
Imports ObroFen.ComponentModel.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Interfaces.Generic

Namespace Collections.Generic
''' <summary>
''' Represents a derived class of tree
''' </summary>
''' <typeparam name="TBranchKey">The type of the branch keys</typeparam>
''' <typeparam name="TLeafKey">The type of the leaf keys</typeparam>
''' <typeparam name="TLeafValue">The type of the leaf values</typeparam>
''' <typeparam name="TDerived">The type of the derived tree</typeparam>
''' <remarks>If you creating your derived class for a Tree class, Derived type should be itself (Recursive type constraint)</remarks>
Public MustInherit Class Tree(Of TBranchKey, TLeafKey, TLeafValue, TDerived As [Tree](Of TBranchKey, TLeafKey, TLeafValue, TDerived))
    Implements ISealable, INotifyDictionaryChange(Of TBranchKey, TDerived)

#Region "Events"
    ''' <summary>
    ''' Backing delegate for CollectionChanged. It is Nothing when no listener is attached, and the
    ''' custom accessors below keep it that way.
    ''' </summary>
    Protected _collectionChangedHandler As EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived))
    Public Custom Event CollectionChanged As EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived)) Implements INotifyDictionaryChange(Of TBranchKey, TDerived).CollectionChanged
        AddHandler(value As EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived)))
            ' The first subscriber is stored directly. Later subscribers are combined with the
            ' existing ones, and a Nothing value is ignored.
            If _collectionChangedHandler Is Nothing Then
                _collectionChangedHandler = value
            ElseIf value IsNot Nothing Then
                _collectionChangedHandler = DirectCast([Delegate].Combine(_collectionChangedHandler, value), EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived)))
            End If
        End AddHandler
        RemoveHandler(value As EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived)))
            If _collectionChangedHandler IsNot Nothing AndAlso value IsNot Nothing Then
                _collectionChangedHandler = DirectCast([Delegate].Remove(_collectionChangedHandler, value), EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived)))
                ' Delegate.Remove already returns Nothing when the last listener goes. This extra
                ' check also clears the field if a combined delegate ends up with an empty
                ' invocation list.
                If _collectionChangedHandler IsNot Nothing AndAlso If(_collectionChangedHandler.GetInvocationList?.Length, 0) = 0 Then
                    _collectionChangedHandler = Nothing
                End If
            End If
        End RemoveHandler
        RaiseEvent(sender As Object, e As DictionaryChangeEventArgs(Of TBranchKey, TDerived))
            ' The delegate is copied to a local first, so listeners added or removed during this
            ' raise do not change which listeners are called.
            Dim handler As EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived)) = _collectionChangedHandler
            If handler IsNot Nothing Then
                ' Each listener is invoked separately and its exceptions are swallowed, so one
                ' failing listener cannot stop the ones after it or reach the code that made the
                ' change.
                For Each d As EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived)) In handler.GetInvocationList
                    Try
                        d.Invoke(sender, e)
                    Catch ex As Exception
                    End Try
                Next
            End If
        End RaiseEvent
    End Event
    ''' <summary>
    ''' All overloads end up here, so a subclass can override this one to intercept every
    ''' CollectionChanged notification.
    ''' </summary>
    Protected Overridable Overloads Sub OnCollectionChanged(e As DictionaryChangeEventArgs(Of TBranchKey, TDerived))
        RaiseEvent CollectionChanged(Me, e)
    End Sub
    Protected Overridable Overloads Sub OnCollectionChanged(action As enumCollectionChangedAction)
        OnCollectionChanged(New DictionaryChangeEventArgs(Of TBranchKey, TDerived)(action))
    End Sub
    Protected Overridable Overloads Sub OnCollectionChanged(action As enumCollectionChangedAction, key As TBranchKey, newValue As TDerived, oldValue As TDerived)
        OnCollectionChanged(New DictionaryChangeEventArgs(Of TBranchKey, TDerived)(action, key, newValue, oldValue))
    End Sub

    ''' <summary>
    ''' Backing delegate for CollectionChanging. It follows the same add, remove and raise rules as
    ''' CollectionChanged.
    ''' </summary>
    Protected _collectionChangingHandler As EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived))
    Public Custom Event CollectionChanging As EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived)) Implements INotifyDictionaryChange(Of TBranchKey, TDerived).CollectionChanging
        AddHandler(value As EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived)))
            If _collectionChangingHandler Is Nothing Then
                _collectionChangingHandler = value
            ElseIf value IsNot Nothing Then
                _collectionChangingHandler = DirectCast([Delegate].Combine(_collectionChangingHandler, value), EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived)))
            End If
        End AddHandler
        RemoveHandler(value As EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived)))
            If _collectionChangingHandler IsNot Nothing AndAlso value IsNot Nothing Then
                _collectionChangingHandler = DirectCast([Delegate].Remove(_collectionChangingHandler, value), EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived)))
                If _collectionChangingHandler IsNot Nothing AndAlso If(_collectionChangingHandler.GetInvocationList?.Length, 0) = 0 Then
                    _collectionChangingHandler = Nothing
                End If
            End If
        End RemoveHandler
        RaiseEvent(sender As Object, e As DictionaryChangeEventArgs(Of TBranchKey, TDerived))
            Dim handler As EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived)) = _collectionChangingHandler
            If handler IsNot Nothing Then
                For Each d As EventHandler(Of DictionaryChangeEventArgs(Of TBranchKey, TDerived)) In handler.GetInvocationList
                    Try
                        d.Invoke(sender, e)
                    Catch ex As Exception
                    End Try
                Next
            End If
        End RaiseEvent
    End Event
    Protected Overridable Overloads Sub OnCollectionChanging(e As DictionaryChangeEventArgs(Of TBranchKey, TDerived))
        RaiseEvent CollectionChanging(Me, e)
    End Sub
    Protected Overridable Overloads Sub OnCollectionChanging(action As enumCollectionChangedAction)
        OnCollectionChanging(New DictionaryChangeEventArgs(Of TBranchKey, TDerived)(action))
    End Sub
    Protected Overridable Overloads Sub OnCollectionChanging(action As enumCollectionChangedAction, key As TBranchKey, newValue As TDerived, oldValue As TDerived)
        OnCollectionChanging(New DictionaryChangeEventArgs(Of TBranchKey, TDerived)(action, key, newValue, oldValue))
    End Sub
#End Region

    ''' <summary>
    ''' Set only by Seal and cleared only by a successful Unseal.
    ''' </summary>
    Private _isSealed As Boolean = False
    ''' <summary>
    ''' Only a tree sealed with a non-Nothing key can be unsealed. A plain Seal or a Seal(Nothing)
    ''' leaves this False.
    ''' </summary>
    Public ReadOnly Overridable Property CanUnseal As Boolean Implements ISealable.CanUnseal
        Get
            Return _unsealKey IsNot Nothing
        End Get
    End Property
    Public ReadOnly Property IsSealed As Boolean Implements ISealable.IsSealed
        Get
            Return _isSealed
        End Get
    End Property
    Public Overridable Sub Seal() Implements ISealable.Seal
        SyncLock _syncObject
            ' Sealing an already sealed node does nothing. A second Seal(key) therefore cannot
            ' replace the unseal key set by the first one.
            If Not _isSealed Then
                _isSealed = True
                _branches.Seal()
                _leaves.Seal()
                ' Seals the direct children, which then seal their own children. Sealing reaches
                ' the whole subtree below this node.
                For Each branch As TDerived In _branches.Values
                    branch.Seal()
                Next
            End If
        End SyncLock
    End Sub

    Protected _unsealKey As Object = Nothing
    ''' <summary>
    ''' Stores the key, then passes the same key to both dictionaries and to every child branch.
    ''' Unsealing any of them later needs that key.
    ''' </summary>
    Public Overridable Sub Seal(unsealKey As Object) Implements ISealable.Seal
        SyncLock _syncObject
            If Not _isSealed Then
                _isSealed = True
                _unsealKey = unsealKey
                _branches.Seal(unsealKey)
                _leaves.Seal(unsealKey)
                For Each branch As TDerived In _branches.Values
                    branch.Seal(unsealKey)
                Next
            End If
        End SyncLock
    End Sub
    Public Overridable Sub Unseal(key As Object) Implements ISealable.Unseal
        SyncLock _syncObject
            ' The key is checked with Equals against the stored key. For example, after Seal(k1),
            ' a call to Unseal(k2) with k2 not equal to k1 does nothing, and no error is reported.
            If _unsealKey IsNot Nothing AndAlso _unsealKey.Equals(key) Then
                _isSealed = False
                _unsealKey = Nothing
                _branches.Unseal(key)
                _leaves.Unseal(key)
                For Each branch As TDerived In _branches.Values
                    branch.Unseal(key)
                Next
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Subclasses return a new node of their own type. The default CreateBranch builds new branches
    ''' this way.
    ''' </summary>
    Public MustOverride Function Clone() As TDerived

    ''' <summary>
    ''' Maps each parent node to the branch keys under which it holds this node. One parent can hold
    ''' the same node under several keys.
    ''' </summary>
    Protected _parents As New OneToManyDictionary(Of TDerived, TBranchKey)
    Protected Overridable Sub AddParent(parent As TDerived, key As TBranchKey)
        SyncLock _syncObject
            ' A node is never recorded as its own parent, and a parent and key pair that is
            ' already present is not added again.
            If parent IsNot Me AndAlso Not _parents.Contains(parent, key) Then
                _parents.Add(parent, key)
            End If
        End SyncLock
    End Sub

#Region "Branches"
    ''' <summary>
    ''' Declared WithEvents so the two handlers below receive the dictionary's events. InitClass
    ''' assigns it, which attaches them.
    ''' </summary>
    Protected WithEvents _branches As ObservableAllowNullDictionary(Of TBranchKey, TDerived)

    ''' <summary>
    ''' Runs after a branch change. An added child is linked to this node under its key. After a
    ''' reset, every remaining entry is linked again.
    ''' </summary>
    Protected Overridable Sub _branches_CollectionChanged(sender As Object, e As DictionaryChangeEventArgs(Of TBranchKey, TDerived)) Handles _branches.[CollectionChanged]
        SyncLock _syncObject
            Select Case e.Action
                Case enumCollectionChangedAction.itemAdd
                    If e.NewValue IsNot Nothing Then
                        e.NewValue.AddParent(DirectCast(Me, TDerived), e.Key)
                    End If
                Case enumCollectionChangedAction.reset
                    For Each pair In _branches
                        pair.Value.AddParent(DirectCast(Me, TDerived), pair.Key)
                    Next
            End Select
        End SyncLock
        ' Raises the notification again from this tree using e.Copy(sender), outside the lock, so
        ' listeners do not run while the node is locked.
        OnCollectionChanged(e.Copy(sender))
    End Sub
    ''' <summary>
    ''' Runs before a branch change. The incoming value gains this node as a parent and the outgoing
    ''' value loses it, so parent records follow replacements and deletions.
    ''' </summary>
    Protected Overridable Sub _branches_CollectionChanging(sender As Object, e As DictionaryChangeEventArgs(Of TBranchKey, TDerived)) Handles _branches.[CollectionChanging]
        SyncLock _syncObject
            Select Case e.Action
                Case enumCollectionChangedAction.itemChange, enumCollectionChangedAction.itemDelete, enumCollectionChangedAction.itemDeleteFailure
                    If e.NewValue IsNot Nothing Then
                        e.NewValue.AddParent(DirectCast(Me, TDerived), e.Key)
                    End If
                    If e.OldValue IsNot Nothing Then
                        e.OldValue.RemoveParent(DirectCast(Me, TDerived), e.Key)
                    End If
                ' Before a reset, every current child is unlinked from this node, because the
                ' reset is about to drop those entries.
                Case enumCollectionChangedAction.reset
                    For Each pair In _branches
                        pair.Value.RemoveParent(DirectCast(Me, TDerived), pair.Key)
                    Next
            End Select
        End SyncLock
        OnCollectionChanging(e.Copy(sender))
    End Sub
#End Region

#Region "Branch"
    ''' <summary>
    ''' Walks the key path from this node, one branch level per key. With no keys, the getter
    ''' returns this node.
    ''' </summary>
    Public Overridable Property Branch(ParamArray keys() As TBranchKey) As TDerived
        Get
            Dim d As TDerived = DirectCast(Me, TDerived)
            SyncLock _syncObject
                ' The walk stops at the first missing level. For example, Branch("a", "b") returns
                ' Nothing if "a" has no branch under "b", and also if "a" itself is absent.
                If keys IsNot Nothing Then
                    If _fnCreateBranch Is Nothing Then
                        For Each key In keys
                            d = d._branches(key)
                            If d Is Nothing Then
                                Exit For
                            End If
                        Next
                    Else
                        For Each key In keys
                            d = d._branches(key)
                            If d Is Nothing Then
                                Exit For
                            End If
                        Next
                    End If
                End If
            End SyncLock
            Return d
        End Get
        Set(value As TDerived)
            ' The setter needs at least one key, and a call with none does nothing. Every key
            ' except the last one chooses the node whose branch is replaced.
            Dim c As Integer = If(keys Is Nothing, 0, keys.Length)
            If c > 0 Then
                Dim d As TDerived = DirectCast(Me, TDerived)
                SyncLock _syncObject
                    If _fnCreateBranch Is Nothing Then
                        For i As Integer = 0 To c - 2
                            d = d._branches(keys(i))
                            If d Is Nothing Then
                                ' If an intermediate node is missing, the property exits without
                                ' creating it and without raising an error. For example,
                                ' Branch("a", "b") = x does nothing when "a" is absent.
                                Exit Property
                            End If
                        Next
                    Else
                        For i As Integer = 0 To c - 2
                            d = d._branches(keys(i))
                            If d Is Nothing Then
                                Exit Property
                            End If
                        Next
                    End If
                    ' Assigning Nothing removes the last key from the parent node's branches
                    ' rather than storing a Nothing entry.
                    If value Is Nothing Then
                        d._branches.Remove(keys(c - 1))
                    Else
                        d._branches(keys(c - 1)) = value
                    End If
                End SyncLock
            End If
        End Set
    End Property
    ''' <summary>
    ''' Checks each level with ContainsKey before moving down, so the path is never walked through
    ''' the indexer.
    ''' </summary>
    Public ReadOnly Property ContainsBranch(ParamArray keys() As TBranchKey) As Boolean
        Get
            Dim d As TDerived = DirectCast(Me, TDerived)
            Dim c As Integer = If(keys Is Nothing, 0, keys.Length)
            SyncLock _syncObject
                If c > 0 Then
                    For Each key In keys
                        If d._branches.ContainsKey(key) Then
                            d = d._branches(key)
                        Else
                            Return False
                        End If
                    Next
                End If
            End SyncLock
            ' Reached when every key was found. An empty or Nothing key list also gives True.
            Return True
        End Get
    End Property
    Public ReadOnly Overridable Property Branches As ObservableAllowNullDictionary(Of TBranchKey, TDerived)
        Get
            Return _branches
        End Get
    End Property
    ''' <summary>
    ''' Also passed to the branches dictionary in InitClass. The parameterless constructor sets it
    ''' to CreateBranch.
    ''' </summary>
    Protected _fnCreateBranch As Func(Of TBranchKey, TDerived)
    ''' <summary>
    ''' Ignores the key and returns Clone(), so each new branch is a node of the same derived type
    ''' as this one.
    ''' </summary>
    Protected Overridable Function CreateBranch(branchKey As TBranchKey) As TDerived
        SyncLock _syncObject
            Return Clone()
        End SyncLock
    End Function
#End Region
#Region "Leaves"
    ''' <summary>
    ''' The key is optional and defaults to Nothing, which the AllowNullDictionary accepts as a key.
    ''' </summary>
    Public Overridable Property Leaf(Optional key As TLeafKey = Nothing) As TLeafValue
        Get
            SyncLock _syncObject
                Return _leaves(key)
            End SyncLock
        End Get
        Set(value As TLeafValue)
            SyncLock _syncObject
                ' Assigning Nothing removes the leaf instead of storing it, so ContainsLeaf then
                ' returns False for that key.
                If value Is Nothing Then
                    _leaves.Remove(key)
                Else
                    _leaves(key) = value
                End If
            End SyncLock
        End Set
    End Property
    Public ReadOnly Property ContainsLeaf(Optional key As TLeafKey = Nothing) As Boolean
        Get
            SyncLock _syncObject
                Return _leaves.ContainsKey(key)
            End SyncLock
        End Get
    End Property
    Public ReadOnly Overridable Property Leaves As AllowNullDictionary(Of TLeafKey, TLeafValue)
        Get
            Return _leaves
        End Get
    End Property
    Protected _fnCreateLeaf As Func(Of TLeafKey, TLeafValue)
    ''' <summary>
    ''' Created in InitClass with fnCreateLeaf, which is Nothing when the parameterless constructor
    ''' is used.
    ''' </summary>
    Protected _leaves As AllowNullDictionary(Of TLeafKey, TLeafValue)
#End Region

#Region "parent"
    ''' <summary>
    ''' Returns every key under which the given parent holds this node, or Nothing if that node is
    ''' not a recorded parent.
    ''' </summary>
    Public ReadOnly Overloads Property ParentKeys(parent As TDerived) As TBranchKey()
        Get
            SyncLock _syncObject
                If _parents.ContainsKey(parent) Then
                    Return _parents.Values(parent)
                Else
                    Return Nothing
                End If
            End SyncLock
        End Get
    End Property
    ''' <summary>
    ''' Each node that currently holds this node as a branch under at least one key.
    ''' </summary>
    Public ReadOnly Property Parents As TDerived()
        Get
            SyncLock _syncObject
                Return _parents.Keys
            End SyncLock
        End Get
    End Property
    ''' <summary>
    ''' Mirrors AddParent: self-references are ignored, and only the given parent and key pair is
    ''' removed.
    ''' </summary>
    Protected Overridable Sub RemoveParent(parent As TDerived, key As TBranchKey)
        SyncLock _syncObject
            If parent IsNot Me Then
                _parents.Remove(parent, key)
            End If
        End SyncLock
    End Sub
#End Region

    ''' <summary>
    ''' Uses this tree's own CreateBranch, which clones, as the branch factory, and no leaf factory.
    ''' </summary>
    Public Sub New()
        InitClass(AddressOf CreateBranch, Nothing)
    End Sub
    Public Sub New(fnCreateBranch As Func(Of TBranchKey, TDerived), fnCreateLeaf As Func(Of TLeafKey, TLeafValue))
        InitClass(fnCreateBranch, fnCreateLeaf)
    End Sub
    ''' <summary>
    ''' A lock object for each node. Locks are taken on one node at a time, and the event handlers
    ''' release the lock before raising events again.
    ''' </summary>
    Protected _syncObject As New Object
    ''' <summary>
    ''' Runs during construction. Field initializers such as the lock object and the parent map have
    ''' already run, so an override can rely on them.
    ''' </summary>
    Protected Overridable Sub InitClass(fnCreateBranch As Func(Of TBranchKey, TDerived), fnCreateLeaf As Func(Of TLeafKey, TLeafValue))
        _fnCreateBranch = fnCreateBranch
        _fnCreateLeaf = fnCreateLeaf
        ' The same factory is stored in _fnCreateBranch and handed to the dictionary.
        _branches = New ObservableAllowNullDictionary(Of TBranchKey, TDerived)(fnCreateBranch)
        _leaves = New AllowNullDictionary(Of TLeafKey, TLeafValue)(fnCreateLeaf)
    End Sub
End Class

''' <summary>
''' Abstract factory for tree values. The private constructor means only the nested classes below
''' can derive from it.
''' </summary>
<EditorBrowsable(EditorBrowsableState.Never)>
Public MustInherit Class TreeValueFactory(Of TKey, TValue)
    ''' <summary>
    ''' Wraps a caller-supplied delegate and calls it for each value. The delegate is not checked
    ''' for Nothing.
    ''' </summary>
    Private Class FuncFactory
        Inherits TreeValueFactory(Of TKey, TValue)
        Private ReadOnly _fnCreateValue As Func(Of TValue)
        Public Sub New(fnCreateValue As Func(Of TValue))
            _fnCreateValue = fnCreateValue
        End Sub

        Public Overrides Function CreateValue() As TValue
            Return _fnCreateValue.Invoke
        End Function
    End Class
    ''' <summary>
    ''' Builds values with New T. This needs the New constraint, which TValue does not have, so it
    ''' is only created through reflection.
    ''' </summary>
    Private Class DefaultConstructorFactory(Of T As New)
        Inherits TreeValueFactory(Of TKey, T)
        Public Overrides Function CreateValue() As T
            Return New T
        End Function
    End Class

    ''' <summary>
    ''' Remains Nothing unless the shared constructor finds a parameterless constructor for TValue.
    ''' </summary>
    Public Shared ReadOnly DefaultFactory As TreeValueFactory(Of TKey, TValue)
    ''' <summary>
    ''' Remember: CreateValue<typeparamref name="TValue"/> has parameterless constructor.
    ''' </summary>
    Public MustOverride Function CreateValue() As TValue
    ''' <summary>
    ''' Lets callers supply a factory for any TValue, whether or not it has a parameterless
    ''' constructor.
    ''' </summary>
    Public Shared Function CreateFactory(fnCreateValue As Func(Of TValue)) As TreeValueFactory(Of TKey, TValue)
        Return New FuncFactory(fnCreateValue)
    End Function
    Private Sub New()
    End Sub
    Shared Sub New()
        Try
            ' Reflection is used because TValue carries no New constraint, so
            ' DefaultConstructorFactory cannot be named for it in code.
            If GetType(TValue).GetConstructor(New Type() {}) IsNot Nothing Then
                ' The nested generic definition has three type parameters, the outer TKey and
                ' TValue plus its own T. Closing it with TValue as T gives a type that derives
                ' from TreeValueFactory(Of TKey, TValue), so the cast succeeds. Any reflection
                ' failure is swallowed and leaves DefaultFactory Nothing.
                DefaultFactory = DirectCast(GetType(DefaultConstructorFactory(Of Object)).GetGenericTypeDefinition.MakeGenericType({GetType(TKey), GetType(TValue), GetType(TValue)}).GetConstructor(New Type() {}).Invoke(New Object() {}), TreeValueFactory(Of TKey, TValue))
            End If
        Catch
        End Try
    End Sub
End Class

End Namespace
