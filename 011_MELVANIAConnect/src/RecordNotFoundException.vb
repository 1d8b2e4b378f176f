' Exposes three ResponseException construction paths, from a message, a message with an inner
' exception, or a ServerResponse, each forwarded unchanged.
Imports Lib02.Communication

Public Class RecordNotFoundException
    Inherits ResponseException

    Public Sub New(message As String)
        MyBase.New(message)
    End Sub

    Public Sub New(message As String, innerException As Exception)
        MyBase.New(message, innerException)
    End Sub

    Public Sub New(response As ServerResponse)
        MyBase.New(response)
    End Sub
End Class
