' An ObjectIdentifier string and a WeakReferenceKey, on top of ObroFen's own IDisposable
' interface.
Imports ObroFen.Common.Generic

Namespace Interfaces
  Public Interface IObjectIdentifierSupport
    Inherits IDisposable

    ReadOnly Property ObjectIdentifier As String
    ReadOnly Property WeakReferenceKey As WeakReference(Of IObjectIdentifierSupport)

  End Interface

End Namespace
