Imports System.Runtime.CompilerServices

''' <summary>
''' Writes an exception through <see cref="Logger"/>, at Error level unless given. Callers import
''' MELVANIA.Diagnostics.Logging or this module (MELVANIA.Diagnostics.Logging.ExceptionExtensions).
''' </summary>
Public Module ExceptionExtensions

    <Extension, OverloadResolutionPriority(1)>
    Public Sub Log(exception As Exception, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        Logger.Log(exception, LogLevel.Error, callerClassName, callerMemberName, callerFilePath, callerLineNumber)
    End Sub

    <Extension>
    Public Sub Log(exception As Exception, level As LogLevel, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        Logger.Log(exception, level, callerClassName, callerMemberName, callerFilePath, callerLineNumber)
    End Sub

End Module
