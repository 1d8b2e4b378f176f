' Carries only a message, either given directly or taken from another exception, with no inner
' exception kept. A shared helper tells whether an Aspose.Cells exception has the
' IncorrectPassword code.
Namespace Exceptions
    Public Class IncorrectPasswordException
        Inherits System.Exception

        Friend Sub New(ByVal ex As System.Exception)
            MyBase.New(ex.Message)
        End Sub

        Friend Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Friend Sub New(ByVal ex As Aspose.Cells.CellsException)
            MyBase.New(ex.Message)
        End Sub

        Friend Shared Function IsCellsInvalidPasswordException(ByVal ex As Aspose.Cells.CellsException) As Boolean
            ' A Nothing exception yields False instead of throwing.
            Return If(ex Is Nothing, False, ex.Code = Aspose.Cells.ExceptionType.IncorrectPassword)
        End Function
    End Class
End Namespace
