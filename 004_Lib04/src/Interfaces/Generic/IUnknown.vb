' Reference-counting contract in which AddRef returns a T and Release drops a reference, alongside
' Dispose.
Namespace Interfaces.Generic

	Public Interface IUnknown(Of T)
		Inherits IDisposable

		Function AddRef() As T
		Sub Release()

	End Interface

End Namespace
