''' <summary>
''' An error of the client's own making, with an optional detail text (kept in Data("Detail")).
''' </summary>
Public Class PatException
    Inherits Exception

    Public Sub New(ByVal message As String, ByVal detail As String)
        MyBase.New(message)
        If Not String.IsNullOrEmpty(detail) Then Me.Data("Detail") = detail
    End Sub
End Class
