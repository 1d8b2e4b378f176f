' Event data holding a function name and a hashtable of its parameters, both public, writable
' fields.
Namespace Common
Public Class DoFunctionEventArgs
    Inherits EventArgs

    Public FunctionName As String
    Public Params As Hashtable

    Public Sub New(ByVal functionName As String, ByVal params As Hashtable)
        Me.FunctionName = functionName
        Me.Params = params
    End Sub

End Class
End Namespace
