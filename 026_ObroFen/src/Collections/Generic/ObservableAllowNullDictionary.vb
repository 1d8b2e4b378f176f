' Adds CollectionChanging and CollectionChanged notifications to AllowNullDictionary for clearing,
' indexer reads and writes, and removals. Clear and the indexer work under the base SyncObject
' lock. The event helpers raise through OnRaiseEvent, which fully releases that lock for the
' duration of the handlers and then takes it back. Each handler runs on its own from a snapshot of
' the invocation list, and any exception it throws is discarded. CreateInstance returns a subclass
' that builds a fresh TValue for any missing key read through the indexer.
Option Explicit On
Option Strict On

Imports System.Runtime.CompilerServices
Imports System.Threading
Imports ObroFen.Common.Enums
Imports ObroFen.ComponentModel.Generic
Imports ObroFen.Interfaces.Generic

Namespace Collections.Generic
    Public Class ObservableAllowNullDictionary(Of TKey, TValue)
        Inherits AllowNullDictionary(Of TKey, TValue)
        Implements INotifyDictionaryChange(Of TKey, TValue)

#Region "Factory"

        ''' <summary>
        ''' The constraint ties TValueAsNew to TValue and requires a parameterless constructor, so
        ''' the private factory subclass can create values itself instead of needing a callback.
        ''' </summary>
        Public Shared Function CreateInstance(Of TValueAsNew As {New, TValue})() As ObservableAllowNullDictionary(Of TKey, TValueAsNew)
            Return New ObservableAllowNullDictionaryFactory(Of TKey, TValueAsNew)
        End Function


        Private Class ObservableAllowNullDictionaryFactory(Of TInnerKey, TValueAsNew As {New, TValue})
            Inherits ObservableAllowNullDictionary(Of TInnerKey, TValueAsNew)

            ''' <summary>
            ''' Each missing key read through the indexer on an unsealed instance gets a new,
            ''' default-constructed value that is stored under that key.
            ''' </summary>
            Protected Overrides Function CreateValue(ByVal key As TInnerKey) As TValueAsNew

                Return New TValueAsNew

            End Function

            ''' <summary>
            ''' Returning True lets the indexer getter take its create-and-add branch instead of
            ''' returning Nothing.
            ''' </summary>
            Protected Overrides ReadOnly Property CreateValueSupported As Boolean
                Get
                    Return True
                End Get
            End Property

        End Class

#End Region


#Region "Private (Protected) Members"

        ''' <summary>
        ''' Backing delegate for CollectionChanged; it stays Nothing until a handler is attached and
        ''' may return to Nothing once all handlers are removed.
        ''' </summary>
        Protected _collectionChangedHandler As EventHandler(Of DictionaryChangeEventArgs(Of TKey, TValue))

        ''' <summary>
        ''' Backing delegate for CollectionChanging, maintained the same way as the
        ''' CollectionChanged delegate.
        ''' </summary>
        Protected _collectionChangingHandler As EventHandler(Of DictionaryChangeEventArgs(Of TKey, TValue))

#End Region


#Region "Ctors"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal fnCreateValueCallback As Func(Of TKey, TValue))
            MyBase.New(fnCreateValueCallback)
        End Sub


#End Region


#Region "Public Events"

        Public Custom Event CollectionChanged As EventHandler(Of DictionaryChangeEventArgs(Of TKey, TValue)) Implements INotifyDictionaryChange(Of TKey, TValue).CollectionChanged

            AddHandler(ByVal value As EventHandler(Of DictionaryChangeEventArgs(Of TKey, TValue)))
                ' When nothing is attached yet, the incoming delegate is stored as is, so
                ' attaching Nothing leaves the field Nothing.
                If _collectionChangedHandler Is Nothing Then
                    _collectionChangedHandler = value
                    Return
                End If

                If value IsNot Nothing Then
                    ' Delegate.Combine returns a new multicast delegate, so the field is replaced
                    ' rather than changed in place.
                    _collectionChangedHandler = DirectCast([Delegate].Combine(_collectionChangedHandler, value), EventHandler(Of DictionaryChangeEventArgs(Of TKey, TValue)))
                End If
            End AddHandler

            RemoveHandler(ByVal value As EventHandler(Of DictionaryChangeEventArgs(Of TKey, TValue)))
                If _collectionChangedHandler Is Nothing OrElse value Is Nothing Then
                    Return
                End If
                ' Delegate.Remove removes the last matching occurrence and returns Nothing once no
                ' handler is left.
                _collectionChangedHandler = DirectCast([Delegate].Remove(_collectionChangedHandler, value), EventHandler(Of DictionaryChangeEventArgs(Of TKey, TValue)))

                'This code will clear the field if it has no multicast invocation list left
                'After calling System.Delegate.Remove, cause we had a compare logic before our remove
                If _collectionChangedHandler Is Nothing Then
                    Return
                End If
                Dim invocationList As [Delegate]() = _collectionChangedHandler.GetInvocationList

                If invocationList Is Nothing OrElse invocationList.Length = 0 Then
                    _collectionChangedHandler = Nothing
                End If
            End RemoveHandler

            RaiseEvent(ByVal sender As Object, ByVal e As DictionaryChangeEventArgs(Of TKey, TValue))
                If _collectionChangedHandler IsNot Nothing Then
                    ' The invocation list is a snapshot, so handlers attached or removed while
                    ' raising don't affect this round.
                    Dim invocationList As [Delegate]() = _collectionChangedHandler.GetInvocationList

                    For i As Integer = 0 To invocationList.Length - 1
                        Dim handler = DirectCast(invocationList(i), EventHandler(Of DictionaryChangeEventArgs(Of TKey, TValue)))

                        ' A throwing handler doesn't stop the ones after it, and its exception
                        ' doesn't reach the code that changed the collection.
                        Try
                            handler.Invoke(sender, e)
                        Catch ex As Exception

                        End Try
                    Next
                End If
            End RaiseEvent
        End Event

        Protected Overridable Sub OnCollectionChanged(ByVal e As DictionaryChangeEventArgs(Of TKey, TValue))

            ' All CollectionChanged notifications pass through here, so they are raised with
            ' SyncObject fully released.
            OnRaiseEvent(Sub() RaiseEvent CollectionChanged(Me, e))

        End Sub

        Protected Overridable Sub OnCollectionChanged(ByVal action As enumCollectionChangedAction)

            OnCollectionChanged(New DictionaryChangeEventArgs(Of TKey, TValue)(action))

        End Sub

        Protected Overridable Sub OnCollectionChanged(ByVal action As enumCollectionChangedAction, ByVal key As TKey, ByVal newValue As TValue, ByVal oldValue As TValue)

            ' For an add, oldValue is Nothing; for a delete, newValue is Nothing and the removed
            ' value goes in oldValue.
            OnCollectionChanged(New DictionaryChangeEventArgs(Of TKey, TValue)(action, key, newValue, oldValue))

        End Sub

        Public Custom Event CollectionChanging As EventHandler(Of DictionaryChangeEventArgs(Of TKey, TValue)) Implements INotifyDictionaryChange(Of TKey, TValue).CollectionChanging

            AddHandler(ByVal value As EventHandler(Of DictionaryChangeEventArgs(Of TKey, TValue)))
                If _collectionChangingHandler Is Nothing Then
                    _collectionChangingHandler = value
                    Return
                End If

                If value IsNot Nothing Then
                    _collectionChangingHandler = DirectCast([Delegate].Combine(_collectionChangingHandler, value), EventHandler(Of DictionaryChangeEventArgs(Of TKey, TValue)))
                End If
            End AddHandler

            RemoveHandler(ByVal value As EventHandler(Of DictionaryChangeEventArgs(Of TKey, TValue)))
                If _collectionChangingHandler Is Nothing OrElse value Is Nothing Then
                    Return
                End If
                _collectionChangingHandler = DirectCast([Delegate].Remove(_collectionChangingHandler, value), EventHandler(Of DictionaryChangeEventArgs(Of TKey, TValue)))

                'This code will clear the field if it has no multicast invocation list left
                'After calling System.Delegate.Remove, cause we had a compare logic before our remove
                If _collectionChangingHandler Is Nothing Then
                    Return
                End If
                Dim invocationList As [Delegate]() = _collectionChangingHandler.GetInvocationList

                If invocationList Is Nothing OrElse invocationList.Length = 0 Then
                    _collectionChangingHandler = Nothing
                End If
            End RemoveHandler

            RaiseEvent(ByVal sender As Object, ByVal e As DictionaryChangeEventArgs(Of TKey, TValue))
                If _collectionChangingHandler IsNot Nothing Then
                    Dim invocationList As [Delegate]() = _collectionChangingHandler.GetInvocationList

                    For i As Integer = 0 To invocationList.Length - 1
                        Dim handler = DirectCast(invocationList(i), EventHandler(Of DictionaryChangeEventArgs(Of TKey, TValue)))

                        Try
                            handler.Invoke(sender, e)
                        Catch ex As Exception

                        End Try
                    Next
                End If
            End RaiseEvent
        End Event

        Protected Overridable Sub OnCollectionChanging(ByVal e As DictionaryChangeEventArgs(Of TKey, TValue))

            ' All CollectionChanging notifications pass through here, so handlers see the
            ' collection before the change but without the lock held.
            OnRaiseEvent(Sub() RaiseEvent CollectionChanging(Me, e))

        End Sub

        Protected Overridable Sub OnCollectionChanging(ByVal action As enumCollectionChangedAction)

            OnCollectionChanging(New DictionaryChangeEventArgs(Of TKey, TValue)(action))

        End Sub

        Protected Overridable Sub OnCollectionChanging(ByVal action As enumCollectionChangedAction, ByVal key As TKey, ByVal newValue As TValue, ByVal oldValue As TValue)

            OnCollectionChanging(New DictionaryChangeEventArgs(Of TKey, TValue)(action, key, newValue, oldValue))

        End Sub

#End Region

#Region "Private Methods"

        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub OnRaiseEvent(ByVal [raiseEvent] As Action)
            Dim exitCounter = 0

            'Leave all locks anyway to avoid a deadlock with the handling service on some other thread
            Try

                ' IsEntered only reports holds by the current thread, so a lock held by another
                ' thread is never exited here.
                While Monitor.IsEntered(SyncObject)

                    Try

                    Finally

                        ' Performing the exit inside a Finally block keeps the exit and the
                        ' counter increment together.
                        Monitor.Exit(SyncObject)

                        exitCounter += 1

                    End Try

                End While

                [raiseEvent]()

            Finally

                While exitCounter <> 0

                    Monitor.Enter(SyncObject)

                    exitCounter -= 1

                End While

            End Try
        End Sub

#End Region


#Region "Public Methods"


        Public Overrides Sub Clear()

            SyncLock SyncObject

                ' A sealed dictionary ignores Clear silently, and no events are raised.
                If IsSealed Then
                    Return
                End If

                ' One args instance with the reset action is shared by both events, so handlers
                ' get the same object before and after the clear.
                Dim args = New DictionaryChangeEventArgs(Of TKey, TValue)(enumCollectionChangedAction.reset)

                OnCollectionChanging(args)

                MyBase.Clear()

                OnCollectionChanged(args)

            End SyncLock

        End Sub

        Default Public Overrides Property Item(key As TKey) As TValue
            Get

                SyncLock SyncObject

                    'Changed in version 1.9.0.6
                    'We put back the entire code to this and handle the hash codes seperately
                    'FindEntry can not be used here anymore

                    Dim hashCode = GetHashCode(key)

                    ' Masking with &H7FFFFFFF clears the sign bit so Mod can't yield a negative
                    ' bucket. For example, a hash of -5 becomes 2147483643, which is bucket 4 when
                    ' Capacity is 7.
                    Dim targetBucket As Integer = (hashCode And &H7FFFFFFF) Mod Capacity

                    ' GetEntryIndex returns -1 when the key isn't in the chosen bucket chain; any
                    ' other value is an entry index usable with GetValueAt.
                    Dim ei As Integer = GetEntryIndex(key, GetHashCode(key), targetBucket)

                    If ei <> -1 Then
                        Return GetValueAt(ei)
                    End If

                    'The key didn't exist in the collection so we will add it if possible

                    If Not IsSealed AndAlso CreateValueSupported Then

                        ' The value is created only when the dictionary is unsealed and
                        ' CreateValueSupported is True; otherwise a missing key reads as Nothing
                        ' and nothing is stored.
                        Dim value = CreateValue(key)

                        ' The hash and bucket already computed are passed along, so AddCore
                        ' doesn't look the key up again.
                        AddCore(key, value, hashCode, targetBucket)

                        ' The read that created the entry is reported as itemAdd, with the created
                        ' value as the new value and Nothing as the old one.
                        OnCollectionChanged(enumCollectionChangedAction.itemAdd, key, value, Nothing)

                        Return value
                    End If

                    Return Nothing

                End SyncLock
            End Get
            Set
                SyncLock SyncObject

                    ' Writes to a sealed dictionary are dropped without an exception and without
                    ' events.
                    If IsSealed Then
                        Return
                    End If

                    'Changed in version 1.9.0.6
                    'We put back the entire code to this

                    Dim hashCode = GetHashCode(key)

                    Dim targetBucket As Integer = (hashCode And &H7FFFFFFF) Mod Capacity

                    Dim ei As Integer = GetEntryIndex(key, hashCode, targetBucket)

                    Dim ea As DictionaryChangeEventArgs(Of TKey, TValue)

                    If ei = -1 Then
                        ' A new key is stored directly under the computed bucket and reported as
                        ' itemAdd with Nothing as the old value.
                        AddCore(key, value, hashCode, targetBucket)

                        ea = New DictionaryChangeEventArgs(Of TKey, TValue)(enumCollectionChangedAction.itemAdd, key, value, Nothing)

                    Else

                        ' For an existing key, the event args carry the new value and the value
                        ' currently stored, which is read before it is overwritten.
                        ea = New DictionaryChangeEventArgs(Of TKey, TValue)(enumCollectionChangedAction.itemChange, key, value, GetValueAt(ei))

                        ' CollectionChanging fires while the old value is still in place, so
                        ' handlers can inspect the entry before SetValueAt replaces it.
                        OnCollectionChanging(ea)

                        SetValueAt(ei, value)

                    End If

                    OnCollectionChanged(ea)

                End SyncLock
            End Set
        End Property

        Public Overrides Function Remove(item As KeyValuePair(Of TKey, TValue)) As Boolean

            ' The args are built from the pair being removed. newValue is Nothing and item.Value
            ' is recorded as the old value.
            Dim args As New DictionaryChangeEventArgs(Of TKey, TValue)(enumCollectionChangedAction.itemDelete, item.Key, Nothing, item.Value)

            ' CollectionChanging fires before the base removal is tried, so it is raised even when
            ' the pair turns out not to be present.
            OnCollectionChanging(args)

            If MyBase.Remove(item) Then

                OnCollectionChanged(args)

                Return True
            Else
                ' On failure, the pair's value goes in the newValue slot and oldValue is Nothing,
                ' the opposite of the itemDelete layout.
                OnCollectionChanged(enumCollectionChangedAction.itemDeleteFailure, item.Key, item.Value, Nothing)

                Return False
            End If

        End Function

        Public Overrides Function Remove(key As TKey) As Boolean
            Dim value As TValue = Nothing

            ' The lookup supplies the stored value for the events, and a missing key returns False
            ' without raising any event.
            If TryGetValue(key, value) Then

                Dim args As New DictionaryChangeEventArgs(Of TKey, TValue)(enumCollectionChangedAction.itemDelete, key, Nothing, value)

                OnCollectionChanging(args)

                If MyBase.Remove(key) Then

                    OnCollectionChanged(args)

                    Return True
                Else
                    ' This branch runs only if the key was found but the base removal then reports
                    ' failure, and it reports the value found by the earlier lookup.
                    OnCollectionChanged(enumCollectionChangedAction.itemDeleteFailure, key, value, Nothing)

                    Return False
                End If

            End If

            Return False

        End Function

#End Region

    End Class
End Namespace
