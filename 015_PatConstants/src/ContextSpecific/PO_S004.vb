' Two three-letter codes, POW and PCO, held as constants.
Namespace ContextSpecific
Public Class PO_S004

  Public Const csPOW As String = "POW"
  Public Const csPCO As String = "PCO"

End Class
End Namespace
