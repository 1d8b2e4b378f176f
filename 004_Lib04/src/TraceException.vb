' Writes an exception as one comma-separated trace line with time, message, source location and
' the caller's message, gated by the boolean trace switch and the exception trace flag.
Imports System.Diagnostics

''' <summary>
    ''' Exception Log mit Zeit und Sourceinfo für den Trace
    ''' </summary>
Public Class TraceException

    ''' <summary>
    ''' Weiterleitung der Exceptions in die Trace Sichten
    ''' </summary>
    Public Shared Sub Log(sourceType As Type, ex As System.Exception, msg As String)
        If TraceSwitch.BoolSwitch.Enabled Then
            Dim msgLine As String =
                    DateAndTime.Now & "," & "Err" & "," & ex.Message & ","""
            Dim stacktrace As New StackTrace(ex, True)
            ' With debug symbols, the top frame supplies file, method, line and column. Without a
            ' file name, it falls back to the type's name, the exception source and the full stack
            ' trace.
            If stacktrace.FrameCount > 0 AndAlso Not String.IsNullOrEmpty(stacktrace.GetFrame(0).GetFileName()) Then
                Dim sf As StackFrame = stacktrace.GetFrame(0)
                Dim filename As String = sf.GetFileName()
                Dim methodName As String = sf.GetMethod().Name
                Dim lineNumber As Integer = sf.GetFileLineNumber()
                Dim colNumber As Integer = sf.GetFileColumnNumber()
                msgLine += filename & "," & methodName & "," & lineNumber & ";" & colNumber
            Else
                msgLine += sourceType.Name & "," & ex.Source & "," & ex.StackTrace
            End If
            msgLine += "," & msg
            Trace.WriteLineIf(TraceSwitch.FlagSwitch.Flag(PatConstants.enumTraceFlag.Exception),
                              msgLine)
        End If
    End Sub

End Class
