' Signals RPC failures: the parameterless form means the service was unreachable, while the other
' wraps the service's exception.
Imports System

<Serializable>
Public Class RPCRequestException
	Inherits Exception
	Public Sub New()
		MyBase.New("RPC-service not available.")
	End Sub
	Public Sub New(innerException As Exception)
		MyBase.New("RPC-service throw an exception.", innerException)
	End Sub
End Class
