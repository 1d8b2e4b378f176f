Imports System.Runtime.CompilerServices

Namespace Specific
''' <summary>
''' A cancelled operation is expected, so it is written at Info level with its message only.
''' </summary>
Public Module OperationCancelledException

    Public Sub Log(exception As OperationCanceledException, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        If exception Is Nothing Then Return
        Logger.Log(exception.Message, LogLevel.Info, callerClassName, callerMemberName, callerFilePath, callerLineNumber)
    End Sub

End Module
End Namespace
