' Describes a pending RPC request as an IAsyncResult that can be aborted and reports whether it
' was.
Namespace Contracts
	Public Interface IRPCRequest
		Inherits System.IAsyncResult
		Sub [Abort]()
		ReadOnly Property Aborted As Boolean
	End Interface
End Namespace
