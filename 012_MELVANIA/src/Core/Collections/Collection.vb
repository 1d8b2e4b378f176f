Imports System.Runtime.CompilerServices

Namespace Core.Collections
    ''' <summary>
    ''' Helpers for collections: disposing their items, conditional adds and removal by predicate.
    ''' A Nothing collection is ignored.
    ''' </summary>
    Public Module Collection

        ''' <summary>
        ''' Disposes every non-null item, then empties the collection.
        ''' </summary>
        <Extension>
        Public Sub DisposeAndClear(Of T As IDisposable)(collection As ICollection(Of T))
            If collection Is Nothing Then Return
            For Each item In collection
                If item IsNot Nothing Then item.Dispose()
            Next
            collection.Clear()
        End Sub

        ''' <summary>
        ''' Disposes the items through Disposable.TryDispose (failures are logged, not thrown), then
        ''' empties the collection unless it is read-only.
        ''' </summary>
        Public Sub TryDisposeAndClear(Of T)(collection As ICollection(Of T))
            If collection Is Nothing Then Return
            TryDispose(collection)
            If Not collection.IsReadOnly Then collection.Clear()
        End Sub

        ''' <summary>
        ''' Disposes every item that is IDisposable; the items stay in the collection.
        ''' </summary>
        <Extension>
        Public Sub Dispose(collection As IEnumerable)
            If collection Is Nothing Then Return
            For Each item In collection
                TryCast(item, IDisposable)?.Dispose()
            Next
        End Sub

        ''' <summary>
        ''' Disposes the items through Disposable.TryDispose; the items stay in the collection.
        ''' </summary>
        Public Sub TryDispose(Of T)(collection As IEnumerable(Of T))
            If collection Is Nothing Then Return
            For Each item In collection.ToArray()
                Disposable.TryDispose(CObj(item))
            Next
        End Sub

        ''' <summary>
        ''' Removes every item that matches; True when at least one was removed.
        ''' </summary>
        Public Function Remove(Of T)(collection As ICollection(Of T), predicate As Func(Of T, Boolean)) As Boolean
            If collection Is Nothing Then Return False
            Dim removed = False
            For Each item In collection.Where(predicate).ToArray()
                removed = collection.Remove(item) Or removed
            Next
            Return removed
        End Function

        ''' <summary>
        ''' Adds the item unless it is Nothing; True when added.
        ''' </summary>
        <Extension>
        Public Function AddIfNotNull(Of T)(collection As ICollection(Of T), item As T) As Boolean
            If collection Is Nothing OrElse item Is Nothing Then Return False
            collection.Add(item)
            Return True
        End Function

        ''' <summary>
        ''' Adds the items unless the sequence is Nothing.
        ''' </summary>
        <Extension>
        Public Sub AddRangeIfNotNull(Of T)(collection As ICollection(Of T), items As IEnumerable(Of T))
            If collection Is Nothing OrElse items Is Nothing Then Return
            For Each item In items
                collection.Add(item)
            Next
        End Sub

    End Module
End Namespace
