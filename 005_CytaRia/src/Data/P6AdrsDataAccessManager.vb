Namespace Data
  ''' <summary>
  ''' The DataAccessManager of the address context P6.ADRS, whose member records carry a key
  ''' combined from the main address key and a short member part.
  ''' </summary>
  <Serializable()>
  Public Class P6AdrsDataAccessManager
    Inherits DataAccessManager

    Friend Sub New(dataContext As DataContextManager, firm As String, pKey As String, content As DataSet, uid As String)
      MyBase.New(dataContext, firm, pKey, content, uid)
    End Sub

    Protected Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' An address member key: the main key cut to 6 characters and padded with spaces to 6,
    ''' followed by the member part, e.g. "ABCDEFGH" and "A1" give "ABCDEFA1", "AB" and "A1" give
    ''' "AB" + 4 spaces + "A1" (the key layout of the case's address keys).
    ''' </summary>
    Public Shared Function CombinePKey(mainPKey As String, pKeyPart As String) As String
      Dim pKey As String = If(mainPKey, String.Empty)
      If pKey.Length > 6 Then pKey = pKey.Substring(0, 6)
      If String.IsNullOrEmpty(pKeyPart) Then Return pKey
      Return pKey.PadRight(6) & pKeyPart
    End Function
  End Class
End Namespace
