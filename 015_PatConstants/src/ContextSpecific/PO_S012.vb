' A single constant giving "0" as the initial case status.
Namespace ContextSpecific
Public Class PO_S012
  Public Const csCaseCreated As String = "0"  ''initialer Status
End Class
End Namespace
