' Returns the VERBDATEI field of the first DOVE row as a string, or an empty string when the
' DataSet has no DOVE table.
Namespace Extractor
Public Class Document
    Public Shared Function GetFirstFileName(ds As DataSet) As String
        If ds Is Nothing Then
            Throw New ArgumentNullException(NameOf(ds))
        End If

        If ds.Tables.Contains("DOVE") Then
            Return CStr(ds.Tables("DOVE").Rows(0)("VERBDATEI"))
        Else
            Return String.Empty
        End If

    End Function
End Class
End Namespace
