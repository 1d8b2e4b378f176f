' Event arguments carrying an exception, plus the inherited Handled flag, which starts False.
Namespace Core

    Public Class ErrorEventArgs
        Inherits Global.System.ComponentModel.HandledEventArgs

        Public Sub New(ex As Exception)
            _Error = ex
        End Sub

        Public ReadOnly Property [Error] As Exception

    End Class

End Namespace
