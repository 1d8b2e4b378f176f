Namespace Collections
Public Module CollectionExtensions


    ''' <summary>
    ''' Add the given item to the collection an returns the item.
    ''' </summary>
    <Runtime.CompilerServices.Extension()> _
    Public Function AddAndReturn(Of T, TItem As T)(items As ICollection(Of T), item As TItem) As TItem

        If (items IsNot Nothing) Then
            items.Add(item)
        End If

        Return item
    End Function

    ''' <summary>Returns true if the collection is nothing or empty.</summary>
    <Runtime.CompilerServices.Extension()> _
    Public Function IsNullOrEmpty(items As ICollection) As Boolean

        ' Nothing and a zero Count both give True. This takes the non-generic ICollection, so a
        ' type that implements only ICollection(Of T) does not bind here.
        Return (If(items?.Count, 0) = 0)
    End Function

End Module
End Namespace
