' Extends IDisposable with AsyncDispose, which receives a queue of Action items from the caller.
Imports Lib04.Common
Namespace Interfaces
	Public Interface IAsyncDisposable
		Inherits IDisposable
		Sub AsyncDispose(ByVal actionQueue As System.Collections.Generic.Queue(Of Action))
	End Interface
End Namespace
