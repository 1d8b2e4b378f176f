' Adds typed observer registration to the non-generic observer container contract.
Namespace Interfaces.Generic
Public Interface IObserverContainer(Of TObserver)
    Inherits ObroFen.Interfaces.IObserverContainer

    Sub AddObserver(observer As TObserver)
End Interface
End Namespace
