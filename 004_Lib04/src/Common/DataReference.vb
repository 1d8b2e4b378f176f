' Serializable pair of a context string and a PKey string, set through the constructor or the
' properties.
Namespace Common
<Serializable>
Public Class DataReference

   Public Sub New()

   End Sub

   Public Sub New(ByVal context As String, ByVal pKey As String)
      _Context = context
      _PKey = pKey
   End Sub

   Public Property Context As String
   Public Property PKey As String
End Class
End Namespace
