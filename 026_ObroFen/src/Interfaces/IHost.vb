' Hands out the delegates that build KNNN and plain request collectors.
Imports ObroFen.Data.Validation

Namespace Interfaces
  Public Interface IHost

    Function GetKNNNRequestCollectorFactory() As KNNNRequestCollectorFactory
    Function GetRequestCollectorFactory() As RequestCollectorFactory

  End Interface

End Namespace
