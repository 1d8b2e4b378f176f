Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Data.Collections

    Partial Public Class ModelRowCollection

        ' Summary:
        '     Gets the number of elements contained in the collection.
        '
        ' Returns:
        '     The number of elements contained in the collection.
        Public ReadOnly Property Count As Integer Implements ICollection.Count, ICollection(Of ModelRowBase).Count
            Get
                ' Flag bits are masked off.
                Return (_register And CountFlags)
            End Get
        End Property ' "Count"

        ' Summary:
        '     Gets an object that can be used to synchronize access to the System.Collections.ICollection.
        '
        ' Returns:
        '     An object that can be used to synchronize access to the System.Collections.ICollection.
        Public ReadOnly Property SyncRoot As Object Implements ICollection.SyncRoot
            Get
                ' This is the same lock the collection takes internally, so holding it blocks its
                ' reads and writes. Writers take WriteSyncObject before it.
                Return (Me)
            End Get
        End Property ' "SyncRoot"

        Public ReadOnly Property IsSynchronized As Boolean Implements ICollection.IsSynchronized
            Get
                Return (True)
            End Get
        End Property ' "IsSynchronized"

        ' Summary:
        '     Gets a value indicating whether the System.Collections.IList has a fixed size.
        '
        ' Returns:
        '     true if the System.Collections.IList has a fixed size; otherwise, false.
        Public ReadOnly Property IsFixedSize As Boolean Implements IList.IsFixedSize
            Get
                Return (False)
            End Get
        End Property ' "IsFixedSize"

        ' Summary:
        '     Returns True if the collection is locked for modification.
        Public ReadOnly Property IsReadOnly As Boolean Implements IList.IsReadOnly, ICollection(Of ModelRowBase).IsReadOnly
            Get
                ' ======================================================================
                ' Returns 'Me.IsSealed'
                Return (_register And IsSealedFlag) <> 0

            End Get
        End Property ' "IsReadOnly"

        ' <summary>
        '     Suspends the change notifications of the collection.
        '
        '     When all the load operations are completed, it is necessary that the programmer invoke the 
        '     'ResumeEvents' method for updating all the currently-connected observers.
        ' </summary>
        Public Sub SuspendEvents() Implements Interfaces.IEventLock.SuspendEvents
            ' Calls nest, and each one needs a matching ResumeEvents.
            SyncLock Me
                _suspendEventsCounter += 1
            End SyncLock
        End Sub

        ''' <summary>
        ''' At the outermost resume, one Reset is raised outside the lock in place of every dropped
        ''' notification, if any was dropped. Calls made when nothing is suspended do nothing.
        ''' </summary>
        Public Sub ResumeEvents() Implements Interfaces.IEventLock.ResumeEvents
            Dim result As Boolean

            SyncLock Me
                If (_suspendEventsCounter > 0) Then
                    _suspendEventsCounter -= 1
                    result = (_suspendEventsCounter = 0 _
                            AndAlso ((_register And PendingCollectionChangedResetFlag) <> 0) _
                                    AndAlso ResumeEventsCore())

                End If
            End SyncLock

            If (result) Then
                OnCollectionChanged(_notifyCollectionChangedEventReset)
            End If
        End Sub

        Protected Overridable Function ResumeEventsCore() As Boolean
            ' Xor clears the bit only because the caller has just seen it set. An override
            ' returning False sends no Reset.
            _register = _register Xor PendingCollectionChangedResetFlag
            Return (True)
        End Function

    End Class

End Namespace
