' Service provider that can also register and unregister instances, report expected and missing
' service types, and raise an event when a service is registered.
Namespace Interfaces
	Public Interface IServiceProviderEx
		Inherits IServiceProvider

		''' <summary>
		''' fuzzySearch is an extra switch on top of the plain
		''' IServiceProvider.GetService(serviceType).
		''' </summary>
		Function GetService(ByVal serviceType As Type, ByVal fuzzySearch As Boolean) As Object

		Function RegisterService(ByVal serviceType As Type, ByVal instance As Object) As Boolean

		Sub UnRegisterService(ByVal instance As Object)

		Sub UnRegisterService(ByVal serviceType As Type, ByVal instance As Object)

		ReadOnly Property ExpectedServiceTypes As System.Collections.Generic.List(Of Type)
		ReadOnly Property MissingServiceTypes As System.Collections.Generic.List(Of Type)

		Event ServiceRegistered(ByVal sender As Object, ByVal e As IEventArgs)

	End Interface
End Namespace
