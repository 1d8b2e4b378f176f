' Original and Current values per mulId; only Current, the default property, is settable.
Namespace Interfaces
  Public Interface IMULSupport

    ReadOnly Property Original(mulId As String) As Object
    Default Property Current(mulId As String) As Object

  End Interface

End Namespace
