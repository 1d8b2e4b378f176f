' Concrete handler that stores converted items by calling the wrapped collection's own Add.
Namespace Collections
Public Class CollectionImplementationHandler(Of TList As ICollection(Of TListItem), TListItem As {Class, TImplementation}, TImplementation As {Class})
    Inherits CollectionImplementationHandlerBase(Of TList, TListItem, TImplementation)

    ''' <summary>
    ''' Receives the item after the base conversion; duplicates and nulls follow the collection's
    ''' Add rules.
    ''' </summary>
    Protected Overrides Sub Add(item As TListItem)

        Me.Items.Add(item)
    End Sub


    Public Sub New(items As TList, createItemCallback As Func(Of TImplementation, TListItem))
        MyBase.New(items, createItemCallback)
    End Sub

End Class
End Namespace
