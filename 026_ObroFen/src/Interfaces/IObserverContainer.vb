' Returns observers untyped or as TObserver; the Friend IObserverContainerImpl adds a ByRef
' overload returning an Integer.
Namespace Interfaces
  Public Interface IObserverContainer

    Function GetObservers() As IEnumerable
    Function GetObservers(Of TObserver)() As IEnumerable(Of TObserver)

  End Interface

  Friend Interface IObserverContainerImpl
    Inherits IObserverContainer
    Overloads Function GetObservers(ByRef observer As Object, ByRef observers() As Object) As Integer

  End Interface
End Namespace
