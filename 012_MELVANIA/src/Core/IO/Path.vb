' Returns a path's extension including the dot. When System.IO.Path.GetExtension rejects the
' string with ArgumentException, it searches for the last dot instead.
Namespace Core.IO
    Public Class Path

        Public Shared Function TryGetExtension(path As String) As String
            ' Stays empty when the fallback finds no dot.
            Dim result As String = String.Empty
            Try
                result = System.IO.Path.GetExtension(path)
            Catch ex As ArgumentException
                Dim idx As Integer = path.LastIndexOf(".")
                If idx <> -1 Then
                    result = path.Substring(idx)
                End If
            End Try
            Return result
        End Function

    End Class
End Namespace
