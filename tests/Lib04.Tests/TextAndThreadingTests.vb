Imports Lib04.Common
Imports Lib04.Common.Enums.Enums
Imports Lib04.Globalization
Imports PatConstants
Imports Xunit

Public Class TextAndThreadingTests

    <Fact>
    Public Sub DiffText_ByLine()
        Dim oldText As String = "alpha" & vbCrLf & "beta" & vbCrLf & "gamma" & vbCrLf
        Dim newText As String = "alpha" & vbCrLf & "delta" & vbCrLf & "gamma" & vbCrLf
        Dim diffs = Diff.DiffText(oldText, newText, False, False, False, enumDiffUnit.line)
        Dim difference = Assert.Single(diffs)
        Assert.Equal(1, difference.DeletedUnits)
        Assert.Equal(1, difference.InsertedUnits)
        Assert.Equal("beta", oldText.Substring(difference.FirstIndex, difference.DeletedChars).Trim())
        Assert.Equal("delta", newText.Substring(difference.SecondIndex, difference.InsertedChars).Trim())
    End Sub

    <Fact>
    Public Sub DiffText_ByWord_IgnoringCase()
        Dim oldText As String = "The quick brown fox"
        Dim newText As String = "the slow brown fox"
        Dim difference = Assert.Single(Diff.DiffText(oldText, newText, False, False, True, enumDiffUnit.word))
        Assert.Equal("quick", oldText.Substring(difference.FirstIndex, difference.DeletedChars).Trim())
        Assert.Equal("slow", newText.Substring(difference.SecondIndex, difference.InsertedChars).Trim())
        Assert.Empty(Diff.DiffText("same text", "same text"))
    End Sub

    <Fact>
    Public Sub CultureManager_Format_ExpandsNewLinesAndArguments()
        Assert.Equal("Line 1" & vbCrLf & "Value 42", CultureManager.Format("Line {0}{\n}Value {1}", 1, 42))
        ' Without arguments braces are left alone.
        Assert.Equal("{0}", CultureManager.Format("{0}"))
        Assert.Equal("de-DE", CultureManager.ExpandCulture("de"))
        Assert.Equal("en-GB", CultureManager.ExpandCulture("EN"))
    End Sub

    <Fact>
    Public Sub Job_RunsOnlyTheLastActionOfABurst()
        Dim ran As New Concurrent.ConcurrentQueue(Of Integer)
        Dim job As New Lib04.Threading.Job(True)
        Try
            For i As Integer = 1 To 3
                Dim n As Integer = i
                job.Action = Sub() ran.Enqueue(n)
                System.Threading.Thread.Sleep(50)
            Next
            Lib04.Threading.Wait.Until(5, Function() ran.Count > 0)
            System.Threading.Thread.Sleep(500)
            Assert.Equal({3}, ran.ToArray())
        Finally
            job.Cancel = True
        End Try
    End Sub

    <Fact>
    Public Sub AsyncActionQueue_RunsJobsInOrder()
        Dim ran As New Concurrent.ConcurrentQueue(Of String)
        AsyncActionQueue.AddAction(Sub() ran.Enqueue("first"))
        AsyncActionQueue.AddAction(Sub() ran.Enqueue("second"))
        Lib04.Threading.Wait.Until(5, Function() ran.Count = 2)
        Assert.Equal({"first", "second"}, ran.ToArray())
    End Sub

    <Fact>
    Public Sub Wait_Until_StopsWhenTheConditionHolds()
        Dim calls As Integer = 0
        Dim watch = Stopwatch.StartNew()
        Lib04.Threading.Wait.Until(10, Function()
                                           calls += 1
                                           Return calls = 3
                                       End Function)
        Assert.Equal(3, calls)
        Assert.True(watch.ElapsedMilliseconds < 5000)
        ' A condition that never holds ends at the time limit.
        watch.Restart()
        Lib04.Threading.Wait.Until(1, Function() False)
        Assert.True(watch.ElapsedMilliseconds >= 900)
    End Sub

    <Fact>
    Public Sub LinkedSyncObjects_LockAllLinkedObjects()
        Dim first As New Object, second As New Object
        Lib04.Threading.LinkedSyncObjects.AddSyncObject(enumLinkedSyncObjects.SessionSettings, first)
        Lib04.Threading.LinkedSyncObjects.AddSyncObject(enumLinkedSyncObjects.SessionsList, second)
        Try
            Dim held = Lib04.Threading.LinkedSyncObjects.SyncLock(Function() System.Threading.Monitor.IsEntered(first) AndAlso System.Threading.Monitor.IsEntered(second),
                                                                  enumLinkedSyncObjects.SessionSettings, enumLinkedSyncObjects.SessionsList)
            Assert.True(held)
            Assert.False(System.Threading.Monitor.IsEntered(first))
            ' Another thread cannot take a linked object while the lock is held.
            Dim otherGotIt As Boolean = True
            Lib04.Threading.LinkedSyncObjects.SyncLock(Sub()
                                                           Dim otherThread As New System.Threading.Thread(Sub() otherGotIt = System.Threading.Monitor.TryEnter(second, 50))
                                                           otherThread.Start()
                                                           otherThread.Join()
                                                       End Sub, enumLinkedSyncObjects.SessionsList)
            Assert.False(otherGotIt)
        Finally
            Lib04.Threading.LinkedSyncObjects.RemoveSyncObject(enumLinkedSyncObjects.SessionSettings, first)
            Lib04.Threading.LinkedSyncObjects.RemoveSyncObject(enumLinkedSyncObjects.SessionsList, second)
        End Try
    End Sub

    <Fact>
    Public Sub TraceSwitch_LevelComesFromTheConfigFile()
        Assert.Equal(1, CInt(Lib04.TraceSwitch.FlagSwitch.Level))
        Assert.False(Lib04.TraceSwitch.FlagSwitch.None)
        Assert.True(Lib04.TraceSwitch.BoolSwitch.Enabled)
    End Sub

    <Fact>
    Public Sub VersionInvariantAssemblyResolve_ResolvesAnotherVersion()
        VersionInvariantAssemblyResolve.InstallAssemblyResolve()
        Dim loaded = GetType(Assert).Assembly
        Dim token As String = String.Concat(loaded.GetName().GetPublicKeyToken().Select(Function(b) b.ToString("x2")))
        Dim resolved = Reflection.Assembly.Load(loaded.GetName().Name & ", Version=1.2.3.4, Culture=neutral, PublicKeyToken=" & token)
        Assert.Same(loaded, resolved)
    End Sub

End Class
