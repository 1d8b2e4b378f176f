' Extensions that pass dequeued items to a callback, doing nothing for a Nothing or empty queue.
Imports System.Collections.Generic
Imports System.Runtime.CompilerServices

Namespace Collections
''' <summary>
''' QueueExtensions
''' </summary>
Public Module QueueExtensions

    <Extension>
    Public Sub Dequeue(Of T)(queue As Queue(Of T),
                             queueItemAction As Action(Of T))
        If queue Is Nothing OrElse queue.Count = 0 Then Return

        queueItemAction(queue.Dequeue)
    End Sub

    <Extension>
    Public Sub DequeueAll(Of T)(queue As Queue(Of T),
                                queueItemAction As Action(Of T))
        If queue Is Nothing OrElse queue.Count = 0 Then Return

        ' The count is rechecked after each callback, so any items the callback enqueues are
        ' drained too.
        Do
            queueItemAction(queue.Dequeue)
        Loop While queue.Count <> 0

    End Sub

End Module
End Namespace
