Imports System.Runtime

Public Class GarbageCollector

  Public Shared Sub ReleaseMemory()
    GarbageCollector.ReleaseMemory(True)
  End Sub

  Public Shared Sub ReleaseMemory(isBlocking As Boolean)
    GarbageCollector.ReleaseMemory(isBlocking, False)
  End Sub

  Public Shared Sub ReleaseMemory(isBlocking As Boolean, compactSmallObjectHeap As Boolean)
    ' CompactOnce covers only the next blocking full collection, after which the runtime resets it
    ' to Default.
    GCSettings.LargeObjectHeapCompactionMode = GCLargeObjectHeapCompactionMode.CompactOnce
    ' If you have allocated a lot of memory recently, you could help the next
    ' full GC to take place to do a compacting collection that can, among other
    ' things, eliminate fragmentation in the LOH, allowing you to keep using the
    ' application as opposed to causing an out of memory situation.
    GC.Collect(GC.MaxGeneration, GCCollectionMode.Forced, isBlocking, compactSmallObjectHeap)
    ' Waits for finalizers queued by this collection; their objects are reclaimed only by a later
    ' collection.
    Call GC.WaitForPendingFinalizers()
  End Sub

End Class
