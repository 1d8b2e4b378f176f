' Delegate that builds an IKNNNRequestCollector from a firm and identifier.
Namespace Data.Validation
  Public Delegate Function KNNNRequestCollectorFactory(firm As String, identifier As Integer) As KNNN.IKNNNRequestCollector
End Namespace
