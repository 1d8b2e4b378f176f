' IsLoaded is an enumTriState, so it may be undefined; EnterLoading reports through ByRef
' lockTaken and pairs with ExitLoading.
Imports ObroFen.Common

Namespace Interfaces
  Public Interface ILoadable

    Sub EnterLoading(ByRef lockTaken As Boolean)
    Sub ExitLoading()
    Sub Invalidate()
    Event Invalidated As EventHandler
    ReadOnly Property IsLoaded As enumTriState
    Event Loaded As EventHandler
    Event Loading As EventHandler

  End Interface

End Namespace
