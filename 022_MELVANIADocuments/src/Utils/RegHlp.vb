' Static helpers that read registry values as text or bytes and write text values through a
' Registry class. GetKeyVal also hands its result back through the optional ByRef argument.
Namespace Utils
Public Class RegHlp

    Friend Shared ReadOnly Property Invalid() As String
        Get
            Return "-1"
        End Get
    End Property

    Public Shared Function GetKeyVal(ByVal key As String, Optional ByRef retVal As String = Nothing) As String
        retVal = MELVANIA.Registry.GetValue(key)
        Return retVal
    End Function

    Public Shared Function GetKeyValBytes(key As String) As Byte()
        Return MELVANIA.Registry.GetValueAsBytes(key)
    End Function

    ''' <summary>
    ''' Any exception from the underlying write becomes False, so True only means the write returned
    ''' normally.
    ''' </summary>
    Public Shared Function SetKeyVal(ByVal key As String, value As String) As Boolean
            Try
            MELVANIA.Registry.SetValue(key, value)
        Catch ex As Exception
            Return False
        End Try
            Return True
        End Function


    End Class
End Namespace
