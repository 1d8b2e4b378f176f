Namespace Interfaces
  ''' <summary>
  ''' Inside ObroFen.Interfaces, the name IDisposable means this interface, which adds a Disposed
  ''' event and IsDisposed.
  ''' </summary>
  Public Interface IDisposable
    Inherits System.IDisposable
    Event Disposed As EventHandler
    ReadOnly Property IsDisposed As Boolean

  End Interface

End Namespace
