Namespace Communication
Partial Public Class Headers

    ''' <summary>
    ''' Keys of the header fields that are read or written through the default property, e.g.
    ''' headers(Headers.enumKeys.Signature).
    ''' </summary>
    Public NotInheritable Class enumKeys
        Public Const Signature As String = PredefinedHeaders.Signature

        Private Sub New()
        End Sub
    End Class

End Class
End Namespace
