Imports System.Collections.Generic
Imports System.Runtime.CompilerServices

Namespace Collections.ICollectionExtensions
Public Module CollectionExtensions


    ''' <summary>
    ''' Add the given item to the collection an returns the item.
    ''' </summary>
    <Extension()> _
    Public Function AddAndReturn(Of T)(items As ICollection(Of T), item As T) As T

        ' A Nothing collection adds nothing, but the item is still returned.
        If (items IsNot Nothing) Then
            items.Add(item)
        End If

        Return item
    End Function

    ''' <summary>
    ''' Gets the item that already exists, or adds the given item to the collection and returns the item.
    ''' </summary>
    <Extension()> _
    Public Function AddAndReturn(Of T)(items As ICollection(Of T), item As T, comparer As IEqualityComparer(Of T)) As T

        ' The stored element is passed as x and item as y, which matters for asymmetric comparers
        ' such as StringStartsWithComparer. On a match the stored instance is returned, not the
        ' argument.
        Dim matches As List(Of T) = items.Where(Function(x) comparer.Equals(x, item)).Take(1).ToList()
        Dim result As T = If(matches.Count = 0, Nothing, matches(0))
        If matches.Count = 0 Then
            If items IsNot Nothing Then
                items.Add(item)
            End If

            result = item
        End If

        Return result
    End Function

    ''' <summary>
    ''' Adds the given item to the collection if it isn't already in the collection.
    ''' </summary>
    ''' <param name="comparer">The comparer used to check if the collection contains the item.</param>
    ''' <returns>Returns true if the item hasn't previously been in the collection.</returns>
    <Extension()> _
    Public Function Add(Of T)(items As ICollection(Of T), item As T, comparer As IEqualityComparer(Of T)) As Boolean
        Return Add(items, item, comparer, Nothing)
    End Function

    ''' <summary>
    ''' Adds the given item to the collection if it isn't already in the collection.
    ''' </summary>
    ''' <param name="preAddCallback">This method is executed after the check if the collection contains the item and before the item is added to the collection.</param>
    ''' <returns>Returns true if the item hasn't previously been in the collection.</returns>
    <Extension()> _
    Public Function Add(Of T)(items As ICollection(Of T), item As T, comparer As IEqualityComparer(Of T), preAddCallback As Action(Of T)) As Boolean

        ' preAddCallback runs only when the item is not yet present and before Add, so an
        ' exception from it leaves the collection unchanged.
        If items.Contains(item, comparer) Then Return False

        If preAddCallback IsNot Nothing Then
            preAddCallback(item)
        End If

        If items IsNot Nothing Then
            items.Add(item)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Adds each items to the given collection
    ''' </summary>
    <Extension()> _
    Public Sub AddRange(Of T)(collection As ICollection(Of T), items As IEnumerable(Of T))

        If items IsNot Nothing Then
            For Each item As T In items
                collection.Add(item)
            Next
        End If
    End Sub

    ''' <param name="comparer">The comparer used to check if the collection contains an item of the given sequence.</param>
    <Extension()> _
    Public Sub AddRange(Of T)(collection As ICollection(Of T), items As IEnumerable(Of T), comparer As IEqualityComparer(Of T))

        If items IsNot Nothing Then
            For Each item As T In items
                ' Items added earlier in this loop are seen by later checks, so duplicates within
                ' items are added once.
                If Not collection.Contains(item, comparer) Then
                    collection.Add(item)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Removes all removable items. The last removable item is the first element in the collection that satisfies the conditions specified in the predicate, and the last one is the last element.
    ''' </summary>
    <Extension()> _
    Public Function RemoveAll(Of T)(collection As ICollection(Of T), predicate As Func(Of T, Boolean)) As Integer
        ' Where is lazy. The overload below copies the matches into a stack before removing, so
        ' the collection is not modified while it is being enumerated.
        Return RemoveAll(collection, collection.Where(predicate))
    End Function

    ''' <summary>
    ''' Removes all given removable items.
    ''' </summary>
    <Extension()> _
    Public Function RemoveAll(Of T)(collection As ICollection(Of T), removableItems As IEnumerable(Of T)) As Integer
        Return RemoveAll(collection, removableItems, Nothing)
    End Function

    ''' <param name="itemRemovedCallback">Gets executed if an item has be removed.</param>
    ''' <returns>Returns the number of successful removed items.</returns>
    <Extension()> _
    Public Function RemoveAll(Of T)(collection As ICollection(Of T), removableItems As IEnumerable(Of T), itemRemovedCallback As Action(Of T)) As Integer

        Dim count As Integer = 0
        ' Needed because the Do loop pops before testing the count, and Pop on an empty stack
        ' throws.
        If removableItems.Count() = 0 Then Return count

        ' Items are removed in reverse sequence order, so the callback sees the last one first.
        ' Example: removing {a, b, x} where x is absent returns 2.
        Dim stack As New Stack(Of T)(removableItems)

        Do
            Dim removable As T = stack.Pop
            Dim removed As Boolean = collection.Remove(removable)
            If removed Then
                If itemRemovedCallback IsNot Nothing Then itemRemovedCallback(removable)
                count += 1
            End If

        Loop While stack.Count <> 0

        Return count
    End Function

End Module
End Namespace
