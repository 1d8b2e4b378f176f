' Declares DOMN with an empty nested ST01 class and no members.
Namespace ContextSpecific
Public Class DOMN
  Public Class ST01
  End Class
End Class
End Namespace
