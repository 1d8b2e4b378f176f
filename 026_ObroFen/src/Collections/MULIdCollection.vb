Imports System.Collections.Generic
Imports System.Collections.Specialized
Imports System.ComponentModel

Namespace Collections
    ''' <summary>
    ''' Set of ids that is refilled in batches between BeginInit and EndInit. While a batch is open,
    ''' reads and writes use the staging set. Otherwise they use the sorted current list, which
    ''' falls back to DefaultMULId when empty.
    ''' </summary>
    Public Class MULIdCollection
        Implements ICollection(Of String), INotifyCollectionChanged, ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub Add(mulId As String) Implements ICollection(Of String).Add
            ' All members lock on _currentMULIds, which is never reassigned, so the list doubles
            ' as the lock object.
            SyncLock Me._currentMULIds
                ' Ids are only recorded while a batch is open, and outside one they are dropped.
                ' The staging HashSet collapses duplicates.
                If Not Me._newMULIds Is Nothing Then
                    Me._newMULIds.Add(mulId)
                End If
            End SyncLock
        End Sub

        Public Sub Clear() Implements ICollection(Of String).Clear
        End Sub

        Public Function Contains(item As String) As Boolean Implements ICollection(Of String).Contains
            SyncLock Me._currentMULIds

                If Me._newMULIds Is Nothing Then
                    'no init in progress - we contain it when in current, or when current is empty and it is the default:
                    Return If(Me._currentMULIds.Count > 0, Me._currentMULIds.Contains(item), Not String.IsNullOrWhiteSpace(Me.DefaultMULId) AndAlso String.Equals(Me.DefaultMULId, item))
                Else
                    Return Me._newMULIds.Contains(item)
                End If

            End SyncLock
        End Function

        Public Sub CopyTo(array() As String, arrayIndex As Integer) Implements ICollection(Of String).CopyTo
            SyncLock Me._currentMULIds
                If Me._newMULIds Is Nothing Then
                    'no init in progress
                    Me._currentMULIds.CopyTo(array, arrayIndex)
                Else
                    Me._newMULIds.CopyTo(array, arrayIndex)
                End If
            End SyncLock
        End Sub

        Public ReadOnly Property Count As Integer Implements ICollection(Of String).Count
            Get
                SyncLock Me._currentMULIds
                    If Me._newMULIds Is Nothing Then
                        If Me._currentMULIds.Count > 0 Then
                            'no init in progress - we produce our own count from current:
                            Return Me._currentMULIds.Count
                        Else
                            'we have no current - expose default value as 0-or-1 itemm collection:
                            Return If(String.IsNullOrWhiteSpace(Me.DefaultMULId), 0, 1)
                        End If
                    Else
                        Return Me._newMULIds.Count
                    End If
                End SyncLock
            End Get
        End Property

        Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of String).IsReadOnly
            Get
                Dim isNoInitInProgress As Boolean
                SyncLock Me._currentMULIds
                    ' Read-only exactly when no batch is open, matching Add, which ignores ids
                    ' then.
                    isNoInitInProgress = (Me._newMULIds Is Nothing)
                End SyncLock
                Return isNoInitInProgress
            End Get
        End Property

        Public Function Remove(item As String) As Boolean Implements ICollection(Of String).Remove
            SyncLock Me._currentMULIds
                If Me._newMULIds Is Nothing Then
                    Return Me._currentMULIds.Remove(item)
                Else
                    Return Me._newMULIds.Remove(item)
                End If
            End SyncLock
        End Function

        Private _DefaultMULId As String = Nothing
        ''' <summary>
        ''' Overridable so a derived class can supply the fallback id. Nothing or whitespace means
        ''' no fallback.
        ''' </summary>
        Protected Overridable ReadOnly Property DefaultMULId As String
            Get
                Return Me._DefaultMULId
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of String) Implements IEnumerable(Of String).GetEnumerator
            Return Me.GetMULIds().GetEnumerator()
        End Function

        Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.GetMULIds().GetEnumerator()
        End Function

        Private Iterator Function GetMULIds() As IEnumerable(Of String)
            Dim MULIds() As String
            ' The ids are copied to an array under the lock and yielded after it is released.
            ' Changes made during enumeration do not affect it, and the lock is not held while the
            ' consumer runs.
            SyncLock Me._currentMULIds
                If Me._newMULIds Is Nothing Then
                    'no init in progress
                    MULIds = Me._currentMULIds.ToArray()
                Else
                    MULIds = Me._newMULIds.ToArray()
                End If
            End SyncLock
            If MULIds.Length > 0 Then
                'produce from current:
                For i As Integer = 0 To MULIds.Length - 1
                    Yield MULIds(i)
                Next
            Else
                'empty: produce default value if set:
                Dim defaultValue As String = Me.DefaultMULId
                If Not String.IsNullOrWhiteSpace(defaultValue) Then
                    'default value is production data (not DBNull or empty string):
                    Yield defaultValue
                End If

            End If
        End Function

#Region "Notifying changes on collection"

        Public Custom Event CollectionChanged As NotifyCollectionChangedEventHandler Implements INotifyCollectionChanged.CollectionChanged
            AddHandler(value As NotifyCollectionChangedEventHandler)
                If Me._collectionChangedHandler Is Nothing Then
                    Me._collectionChangedHandler = value
                ElseIf value IsNot Nothing Then
                    Me._collectionChangedHandler = DirectCast([Delegate].Combine(Me._collectionChangedHandler, value), NotifyCollectionChangedEventHandler)
                End If
            End AddHandler

            RemoveHandler(value As NotifyCollectionChangedEventHandler)
                If Me._collectionChangedHandler Is Nothing OrElse value Is Nothing Then
                    Return
                End If
                Me._collectionChangedHandler = DirectCast([Delegate].Remove(Me._collectionChangedHandler, value), NotifyCollectionChangedEventHandler)

                If Not Me._collectionChangedHandler Is Nothing Then
                    Dim handlers() As [Delegate] = Me._collectionChangedHandler.GetInvocationList()
                    If handlers Is Nothing OrElse handlers.Length = 0 Then
                        Me._collectionChangedHandler = Nothing
                    End If
                End If

            End RemoveHandler

            RaiseEvent(sender As Object, e As NotifyCollectionChangedEventArgs)
                ' Copied to a local so a concurrent RemoveHandler cannot clear the field between
                ' the check and the call.
                Dim handler As NotifyCollectionChangedEventHandler = Me._collectionChangedHandler
                If Not handler Is Nothing Then
                    Dim handlers() As [Delegate] = handler.GetInvocationList()
                    ' Handlers are called one by one so each can be marshalled to its own target's
                    ' thread and a failing one does not stop the rest.
                    For Each lHandler As NotifyCollectionChangedEventHandler In handlers
                        Dim xControl As Global.System.Windows.Forms.Control = Nothing
                        Try
                            'ATTENTION:
                            'you must be aware that if the form was not invoked from the Main (STA) Thread
                            'you will not be able to make that the Form processes a UI Invocation with Control.Invoke
                            'so you should just always invoke the Constructor and Form.Show() from Main Thread only.
                            If TryDirectCast(Of Global.System.Windows.Forms.Control)(lHandler.Target,
                                xControl) AndAlso xControl.InvokeRequired Then
                                ' Invoke is synchronous: the raising thread waits until the
                                ' control's UI thread has run the handler. Handlers whose target
                                ' is not a Control run on the raising thread.
                                xControl.Invoke(lHandler, sender, e)
                            Else
                                lHandler(sender, e)
                            End If
                        Catch ex As Exception
                            'swallow the exception so that the remaining handlers are still notified
                        End Try
                    Next

                End If

            End RaiseEvent
        End Event


        'Declare a Handler:
        Private _collectionChangedHandler As NotifyCollectionChangedEventHandler
        <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
        Private Shared Function TryDirectCast(Of T As Class)(ByVal obj As Object, ByRef result As T) As Boolean
            If obj IsNot Nothing AndAlso TypeOf obj Is T Then
                result = CType(obj, T)
                Return True
            Else
                Return False
            End If
        End Function
#End Region

#Region "ISupportInitialize Implementation"
        Private _currentMULIds As New List(Of String)
        ''' <summary>
        ''' Nothing when no batch is open. Its presence is the "init in progress" flag checked
        ''' everywhere.
        ''' </summary>
        Private _newMULIds As HashSet(Of String)

        Private _beginInitCounter As Integer = 0
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SyncLock Me._currentMULIds
                ' Nested BeginInit calls are counted, and only the outermost creates the staging
                ' set, so nested batches fill the same set.
                Me._beginInitCounter += 1
                If Me._beginInitCounter = 1 Then
                    'first BeginInit() - time to create a new hash set:
                    Me._newMULIds = New HashSet(Of String)()
                End If
            End SyncLock
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Dim mulIdsChanged As Boolean = False
            SyncLock Me._currentMULIds
                ' An EndInit without a matching BeginInit is ignored.
                If Me._beginInitCounter > 0 Then

                    Me._beginInitCounter -= 1
                    If Me._beginInitCounter = 0 Then
                        '!!! Synchronize code BEGIN:
                        'flagged as changed if mul ids in current vs. new differ
                        Dim changed As Boolean = False

                        'remove the mul ids that are NOT available in the new list 
                        'ATTENTION: we must do that in reverse order:
                        For i As Integer = Me._currentMULIds.Count - 1 To 0 Step -1
                            ' Remove doubles as the membership test, so afterwards the set holds
                            ' only ids missing from the list. Going backwards keeps RemoveAt from
                            ' shifting unvisited indices. Example: current [a,b,c], new {b,d}: c
                            ' and a are dropped, b stays, {d} is left and appended, giving [b,d].
                            If Not Me._newMULIds.Remove(Me._currentMULIds(i)) Then
                                'mul id is in old set, but not in new set - so it's gone and we remove it also from the current list:
                                changed = True
                                Me._currentMULIds.RemoveAt(i)
                            End If
                        Next

                        'add to old lists all the items that are available but missing (Since we just removed existing, the Remaining new are the missing):
                        For Each newMULId As String In Me._newMULIds
                            changed = True
                            Me._currentMULIds.Add(newMULId)
                        Next

                        'discard the temporary set:
                        Me._newMULIds = Nothing
                        '!!! Synchronize code END

                        'notification is raised after leaving the lock:
                        If changed Then
                            'present order as a invariant part of the collection:
                            Me._currentMULIds.Sort()
                            ' Sorting only on change is enough because the list is otherwise never
                            ' reordered.
                            mulIdsChanged = True
                        End If
                    End If
                End If
            End SyncLock
            If mulIdsChanged Then
                ' Reset because one merge can both add and remove. It is raised outside the lock
                ' because a handler invoked on the UI thread that reads this collection would
                ' otherwise wait for the lock held by the raising thread.
                RaiseEvent CollectionChanged(Me, New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Reset))
            End If
        End Sub
#End Region

    End Class

End Namespace
