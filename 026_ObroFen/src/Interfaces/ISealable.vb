' Seal with or without an unsealKey; Unseal takes a key; CanUnseal and IsSealed report state.
Imports ObroFen.Common

Namespace Interfaces
  Public Interface ISealable

    ReadOnly Property CanUnseal As Boolean
    ReadOnly Property IsSealed As Boolean
    Sub Seal()
    Sub Seal(unsealKey As Object)
    Sub Unseal(key As Object)

  End Interface

End Namespace
