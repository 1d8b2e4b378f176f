' Two fixed status strings, DRAFT and SENT, held as constants.
Namespace ContextSpecific
Public Class KOMU
  Public Const csDraft As String = "DRAFT"
  Public Const csSent As String = "SENT"
End Class
End Namespace
