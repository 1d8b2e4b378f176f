' Wraps either a message or another exception's message into one exception type. The wrapping
' constructor keeps the other exception as the inner exception. Only the message-and-inner
' constructor is public.
Namespace Exceptions
    Public Class AsposeException
        Inherits System.Exception

        Friend Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Friend Sub New(ByVal ex As System.Exception)
            MyBase.New(ex.Message, ex)
        End Sub

        Public Sub New(ByVal message As String, ByVal innerException As System.Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class
End Namespace
