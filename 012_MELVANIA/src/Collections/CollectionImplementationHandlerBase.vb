' Adds TImplementation values to a TList, converting each to TListItem on the way. Values that
' already are TListItem are stored as they are, others are wrapped by the constructor's callback,
' and a subclass decides how storing happens.
Namespace Collections
Public MustInherit Class CollectionImplementationHandlerBase(Of TList As ICollection(Of TListItem), TListItem As {Class, TImplementation}, TImplementation As {Class})

    Private _Items As TList
    Private _CreateItemCallback As Func(Of TImplementation, TListItem)


    Protected MustOverride Sub Add(item As TListItem)


    Public Sub New(items As TList, createItemCallback As Func(Of TImplementation, TListItem))
        Me._Items = items
        Me._CreateItemCallback = createItemCallback
    End Sub


    Protected ReadOnly Property Items As TList
        Get
            Return Me._Items
        End Get
    End Property

    Protected ReadOnly Property CreateItemCallback As Func(Of TImplementation, TListItem)
        Get
            Return Me._CreateItemCallback
        End Get
    End Property


    Protected Function GetOrCreateItem(item As TImplementation) As TListItem

        Dim listItem As TListItem = TryCast(item, TListItem)
        If listItem Is Nothing Then
            ' Also reached when item is Nothing, since TryCast then yields Nothing, so the
            ' callback must accept it.
            listItem = CreateItemCallback(item)
        End If

        Return listItem
    End Function

    Public Function Add(item As TImplementation) As TListItem

        Dim listItem As TListItem = Me.GetOrCreateItem(item)
        ' Binds to the MustOverride overload because TListItem is more specific than
        ' TImplementation.
        Me.Add(listItem)
        Return listItem
    End Function

End Class
End Namespace
