' A single constant whose initial status value is a period.
Namespace ContextSpecific
Public Class PO_S013
  Public Const csInProcess As String = "." ''initial Status
End Class
End Namespace
