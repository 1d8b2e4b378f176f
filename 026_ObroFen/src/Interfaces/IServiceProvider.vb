' Adds a generic GetService(Of TService) overload to System.IServiceProvider.
Namespace Interfaces
  Public Interface IServiceProvider
    Inherits System.IServiceProvider

    Overloads Function GetService(Of TService)() As TService

  End Interface

End Namespace
