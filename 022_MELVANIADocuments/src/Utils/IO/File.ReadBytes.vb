Namespace Utils.IO
Partial Public Class File

    ''' <summary>
    ''' The content of the file fp, or Nothing when the path is empty or the file cannot be read.
    ''' </summary>
    Public Shared Function ReadBytes(ByVal fp As String) As Byte()
        If String.IsNullOrWhiteSpace(fp) Then Return Nothing
        Try
            Return Global.System.IO.File.ReadAllBytes(fp)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Class
End Namespace
