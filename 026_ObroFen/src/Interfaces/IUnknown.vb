' Declares AddRef and ReleaseRef, both taking no arguments and returning nothing.
Namespace Interfaces
  Public Interface IUnknown
    Sub AddRef()
    Sub ReleaseRef()
  End Interface
End Namespace
