' An abstract base whose subclasses attach and detach an event handler.
Namespace Common
    Public MustInherit Class WeakEventHandlerProxy
        Public MustOverride Sub [AddHandler]()
        Public MustOverride Sub [RemoveHandler]()
    End Class

   
End Namespace
