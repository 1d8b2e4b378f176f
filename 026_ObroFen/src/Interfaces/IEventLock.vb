' Declares the SuspendEvents and ResumeEvents pair an event source implements.
Namespace Interfaces
  Public Interface IEventLock

    Sub ResumeEvents()
    Sub SuspendEvents()

  End Interface

End Namespace
