' Adds a generic GetService overload returning the service typed as TService.
Namespace Contracts
Public Interface IServiceProvider
    Inherits System.IServiceProvider

    Overloads Function GetService(Of TService)() As TService
End Interface

End Namespace
