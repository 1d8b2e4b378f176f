Imports Xunit

''' <summary>Runs a menu job's body on an STA thread, as the program's UI thread is (xunit's threads are MTA).</summary>
Public Module UiThread

    ''' <summary>Runs job on a new STA thread and waits for it; its failure is thrown here.</summary>
    Public Sub Run(job As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(Sub()
                                               Try
                                                   job()
                                               Catch ex As Exception
                                                   failure = ex
                                               End Try
                                           End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

End Module

''' <summary>The menu's record jobs on the program's UI thread.</summary>
<Collection("PatWinService")>
Public Class UiThreadTests

    Private ReadOnly _server As ServerFixture

    Public Sub New(server As ServerFixture)
        _server = server
    End Sub

    ' Jobs > Open record...: the record of a context and key, as the grid shows it.
    <Fact>
    Public Sub ARecordIsOpenedOnTheUiThread()
        UiThread.Run(Sub()
                         Using connector = _server.Login()
                             Assert.Equal("Patent", connector.GetDataDocument("P6.K000", "pt", String.Empty).Data.MainTable.Rows(0)("BEZ"))
                         End Using
                     End Sub)
    End Sub

End Class
