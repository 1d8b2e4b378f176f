''' <summary>
''' Column names of the P6.DOVE view table, as the callers name them.
''' </summary>
Public NotInheritable Class DocumentViewTable

    Private Sub New()
    End Sub

    ''' <summary>
    ''' The stored file name (for CMIS documents the server's object id).
    ''' </summary>
    Public Const VERBDATEI As String = NameOf(VERBDATEI)

End Class
