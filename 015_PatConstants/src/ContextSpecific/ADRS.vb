' Groups the ADRS column name MUFUIDBER with the TEL and FAX codes nested in MuFuId.
Namespace ContextSpecific
Public Class ADRS

    Public Class MuFuId
        Public Const csTEL As String = "TEL"
        Public Const csFAX As String = "FAX"
    End Class

    Public Const csColMuFuIdBer As String = "MUFUIDBER" '#muFuIdBer #Bezeichn#Muster8
End Class

End Namespace
