' Five three-letter codes as constants, where POW and PCO repeat the values in PO_S004.
Namespace ContextSpecific
Public Class PO_S035

  Public Const csPOW As String = "POW"
  Public Const csPCO As String = "PCO"
  Public Const csSPC As String = "SPC"
  Public Const csBER As String = "BER"
  Public Const csINV As String = "INV"

End Class
End Namespace
