' Delegate that builds an IRequestCollector from a firm and context.
Imports ObroFen.Data.Specialized.Interfaces

Namespace Data.Validation
  Public Delegate Function RequestCollectorFactory(firm As String, context As String) As IRequestCollector
End Namespace
