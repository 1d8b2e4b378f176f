Imports MELVANIA.IO.IPC
Imports Xunit

Public Class FileWaitHandleTests

    Private Shared Function WaitOnOtherThread(name As String, timeout As Integer) As Boolean
        Dim result As Boolean
        Dim otherThread As New Threading.Thread(Sub()
                                                    Using handle As New FileWaitHandle2(name, 10)
                                                        result = handle.Wait(timeout)
                                                    End Using
                                                End Sub)
        otherThread.Start()
        otherThread.Join()
        Return result
    End Function

    <Fact>
    Public Sub SecondHandleWaitsUntilTheFirstIsReleased()
        Dim name = "test-" & Guid.NewGuid.ToString("N")
        Using first As New FileWaitHandle2(name, 10)
            Assert.True(first.Wait(0))
            Assert.False(WaitOnOtherThread(name, 50))
        End Using
        Assert.True(WaitOnOtherThread(name, 0))
    End Sub

End Class
