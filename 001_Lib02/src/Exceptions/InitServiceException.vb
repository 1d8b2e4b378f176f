' Defines an exception type that carries a message and an inner exception.
Namespace Exceptions
Public Class InitServiceException
    Inherits Exception

    Public Sub New(message As String, innerException As Exception)
        MyBase.New(message, innerException)

    End Sub
End Class
End Namespace
