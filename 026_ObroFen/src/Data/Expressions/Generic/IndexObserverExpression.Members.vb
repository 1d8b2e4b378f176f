Imports ObroFen.Data.Indices

Namespace Data.Expressions.Generic
    Partial Public MustInherit Class IndexObserverExpression(Of TResult)
        Implements IndexBase.IObserver
    End Class
End Namespace
