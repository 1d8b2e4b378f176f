' Carries a status message and the file name it concerns to status-update event handlers.
Namespace P6.DOCL
Public Class StatusUpdateEventArgs
    Inherits EventArgs

    Public Property Message As String
    Public Property Filename As String
    Sub New(message As String, filename As String)
        Me.Message = message
        Me.Filename = filename
    End Sub
End Class
End Namespace
