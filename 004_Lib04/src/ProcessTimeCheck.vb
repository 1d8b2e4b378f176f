Imports System.Threading

Public Class ProcessTimeCheck

    Private Shared _callindex As Long = 0

    Private Shared SynlockObject As New Object()
    Public Structure FunctionCallInfo

        Public Id As String
        Public StartTime As DateTime
        Public MethodName As String
        Public ThreadName As String

    End Structure
    ''' <summary>
    ''' Each read increments the counter under the lock, so every logged line gets a distinct,
    ''' rising number; merely reading the property changes state.
    ''' </summary>
    Public Shared ReadOnly Property CallIndex As Long
        Get
            SyncLock SynlockObject
                _callindex += 1
                Return _callindex
            End SyncLock
        End Get
    End Property

    Public Shared Function LogStart(methodname As String, msg As String) As FunctionCallInfo
        Dim callInfo As New FunctionCallInfo
        callInfo.Id = Guid.NewGuid().ToString("N")
        callInfo.MethodName = methodname
        callInfo.StartTime = Now()
        callInfo.ThreadName = Thread.CurrentThread.Name
        Debug.WriteLine("-*-;S;" & System.Threading.Thread.CurrentThread.Name & ";" & methodname & " " & msg & ";" &
                        callInfo.StartTime.Ticks & ";" & callInfo.Id & ";" & CallIndex)
        Return callInfo
    End Function


    Public Shared Sub LogEnd(fci As FunctionCallInfo)
        ' Thread and method come from the start record, so they match the S line even when LogEnd
        ' runs on another thread.
        Debug.WriteLine("-*-;E;" & fci.ThreadName & ";" & fci.MethodName & " End;" & Now.Ticks & ";" &
                        DateTime.Now.Subtract(fci.StartTime).TotalMilliseconds & ";" & fci.Id & ";" & CallIndex)

    End Sub

    Public Shared Sub LogInfo(methodname As String, msg As String)
        Debug.WriteLine("-*-;I;" & Thread.CurrentThread.Name & ";" & methodname & " " & msg & ";" & Now().Ticks & ";;" &
                        CallIndex)
    End Sub
End Class
