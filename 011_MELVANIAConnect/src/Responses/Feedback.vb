' Wraps a message type and its text in an immutable feedback object, and writes the feedback lists
' of a server response to the shared logger. FeedbackListLogger walks the requested message types,
' reads the response's lists for each type, and maps each type to a log level before logging it.
Imports PatConstants

Namespace Responses
    Public Class Feedback
        Implements IFeedback

        ''' <summary>
        ''' Values are stored as given, so a null message stays null.
        ''' </summary>
        Public Sub New(messageType As enumMessageType, message As String)
            _MessageType = messageType
            _Message = message
        End Sub

        Public ReadOnly Property MessageType As PatConstants.enumMessageType Implements IFeedback.MessageType

        Public ReadOnly Property Message As String Implements IFeedback.Message
    End Class

    Friend NotInheritable Class FeedbackListLogger
        ''' <summary>
        ''' The compiler fills in the caller's member, file and line at the call site and passes
        ''' them through, so the log entry points at the code that called Log.
        ''' </summary>
        Friend Sub Log(response As Lib02.Communication.ServerResponse,
                       messageTypes As IEnumerable(Of PatConstants.enumMessageType),
                       Optional callerClassName As String = Nothing,
                       <System.Runtime.CompilerServices.CallerMemberName> Optional callerMemberName As String = Nothing,
                       <System.Runtime.CompilerServices.CallerFilePath> Optional callerFilePath As String = Nothing,
                       <System.Runtime.CompilerServices.CallerLineNumber> Optional callerLineNumber As Integer = Nothing)

            For Each messageType In messageTypes
                ' A type listed twice in messageTypes logs its lists twice, because nothing
                ' removes duplicates.
                For Each feedbackList In response.FeedbackList(messageType)
                    Dim logLevel = GetLogLevelFromMessageType(messageType)
                    ' When Confirm returns Nothing, the ?. operator skips the entry without
                    ' raising an error.
                    MELVANIA.Diagnostics.Logging.Logger.GetOrCreateLogger.Confirm(logLevel)?.Log(feedbackList,
                                                                                                 callerClassName:="Connector",
                                                                                                 callerMemberName:=callerMemberName,
                                                                                                 callerFilePath:=callerFilePath,
                                                                                                 callerLineNumber:=callerLineNumber)
                Next
            Next
        End Sub

        Private Function GetLogLevelFromMessageType(messageType As PatConstants.enumMessageType) As MELVANIA.Diagnostics.Logging.LogLevel
            ' ErrorMsg maps to Error; SecurityError, ServerWarning and Warning all map to Warning.
            ' Any other type falls through to Information.
            Select Case messageType
                Case PatConstants.enumMessageType.ErrorMsg
                    Return Diagnostics.Logging.LogLevel.[Error]
                Case PatConstants.enumMessageType.SecurityError
                    Return Diagnostics.Logging.LogLevel.Warning
                Case PatConstants.enumMessageType.ServerWarning
                    Return Diagnostics.Logging.LogLevel.Warning
                Case PatConstants.enumMessageType.Warning
                    Return Diagnostics.Logging.LogLevel.Warning
                Case Else
                    Return Diagnostics.Logging.LogLevel.Information
            End Select
        End Function
    End Class
End Namespace
