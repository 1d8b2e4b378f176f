' Implements a named lock shared across processes through a file: the holder creates a file named
' after the lock in a common application-data subfolder and keeps its stream open until Dispose.
' Wait polls TryAcquireFileWaitHandle and sleeps WaitInterval milliseconds between attempts,
' stopping when the file is created or the timeout budget is used up. Each outcome is logged with
' caller and environment details. Ownership is stored per instance together with the acquiring
' thread id, so a repeated Wait on that thread returns True at once. Release happens only through
' Dispose, which closes the stream and clears ownership.
Imports System.Runtime.CompilerServices
Imports System.Text
Imports MELVANIA.Core
Imports MELVANIA.Diagnostics.Logging

Namespace IPC
    ''' <summary>
    ''' Workaround bis wir auf .NET 4x sind.
    ''' Die von Microsoft angebotene Implementierung funktioniert nicht, das ZugriffsRecht unterliegt seid Win10 wechselbaren Factoren.
    ''' </summary>
    <Obsolete("jdo: Ist noch nicht ausreichend getestet, bzw. durch die Implementierung von MELVANIA.Threading.Mutex überflüssig geworden.")>
    Public Class FileWaitHandle2
        Implements IDisposable

        ''' <summary>
        ''' Set once Dispose has run, so later Dispose calls skip both the release and the field
        ''' reset.
        ''' </summary>
        Private disposedValue As Boolean

        ''' <summary>
        ''' Keeps this instance's threads apart between the existence check and the file creation in
        ''' TryAcquireFileWaitHandle. Other instances with the same name have their own lock object,
        ''' so between them only the file itself decides.
        ''' </summary>
        Protected StreamHandlerSyncLock As Object = New Object()
        ''' <summary>
        ''' Open stream on the lock file while the lock is held; ReleaseWaitHandle disposes it and
        ''' resets it to Nothing.
        ''' </summary>
        Protected StreamHandler As System.IO.FileStream

        Private Const WaitHandleType As String = "FileWaitHandle"
        Private _Name As String
        Private _path As String

        ''' <summary>
        ''' Set once by the shared constructor and shared by all instances. Every lock file sits
        ''' directly in this folder, so two instances with the same Name use the same file.
        ''' </summary>
        Private Shared WorkingDirectory As String

        Shared Sub New()
            InitializeWorkingDirectory()
        End Sub

        Public Sub New(ByVal name As String)
            Me.New(name, 500)
        End Sub

        Public Sub New(ByVal name As String, ByVal waitInterval As Integer)
            ' Whitespace-only names throw the same ArgumentNullException as null. An interval of 0
            ' is allowed; WaitCore then measures elapsed time instead of adding up sleeps.
            If String.IsNullOrWhiteSpace(name) Then Throw New ArgumentNullException(NameOf(name))
            If waitInterval < 0 Then Throw New ArgumentOutOfRangeException(NameOf(waitInterval), $"{NameOf(waitInterval)} must be 0 or greater.")

            _Name = name
            _WaitInterval = waitInterval
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _Name
            End Get
        End Property

        Public ReadOnly Property Path As String
            Get
                ' Computed on first use and then cached.
                If String.IsNullOrEmpty(_path) Then _path = System.IO.Path.Combine(WorkingDirectory, Name)
                Return _path
            End Get
        End Property

        ''' <summary>
        ''' A failure to create the folder is only logged, so the shared constructor does not throw.
        ''' Any exception from creating the lock file later is caught in TryAcquireFileWaitHandle
        ''' and reported as a failed attempt.
        ''' </summary>
        Private Shared Sub InitializeWorkingDirectory()
            WorkingDirectory = System.IO.Path.Combine(MELVANIA.IO.Path.GetCommonApplicationDataPath(), WaitHandleType)

            Try
                If Not System.IO.Directory.Exists(WorkingDirectory) Then
                    System.IO.Directory.CreateDirectory(WorkingDirectory)
                End If
            Catch e As Exception
                Logger.Log(e, WaitHandleType)
            End Try
        End Sub

        ''' <summary>
        ''' Guards writes of _isOwned and _ownerThreadId so the pair changes together; IsOwned reads
        ''' them without taking this lock.
        ''' </summary>
        Protected IsOwnedSyncLock As Object = New Object()
        ''' <summary>
        ''' The flag belongs to this instance and counts as owned only on the thread that acquired it.
        ''' </summary>
        Private _isOwned As Boolean
        ''' <summary>
        ''' Thread that last set ownership. It is left unchanged when ownership is cleared, and
        ''' IsOwned also checks _isOwned.
        ''' </summary>
        Private _ownerThreadId As Integer
        Public ReadOnly Property IsOwned As Boolean
            Get
                ' Example: if thread 5 acquired the lock, IsOwned is True on thread 5 and False on
                ' thread 7, although _isOwned is set for both.
                Return _isOwned AndAlso _ownerThreadId = System.Threading.Thread.CurrentThread.ManagedThreadId
            End Get
        End Property
        Protected Sub SetIsOwned(ByVal value As Boolean)
            SyncLock IsOwnedSyncLock
                If value Then _ownerThreadId = System.Threading.Thread.CurrentThread.ManagedThreadId
                _isOwned = value
            End SyncLock
        End Sub

        Private _WaitInterval As Integer
        Public ReadOnly Property WaitInterval As Integer
            Get
                Return _WaitInterval
            End Get
        End Property

        ''' <summary>
        ''' Uses Integer.MaxValue as the budget; TryRaiseInteger stops timeSpent from overflowing as
        ''' sleeps add up toward it.
        ''' </summary>
        Public Function Wait() As Boolean
            Return WaitCore(Integer.MaxValue)
        End Function

        Public Function Wait(ByVal timeout As Integer) As Boolean
            If timeout < 0 Then Throw New ArgumentOutOfRangeException(NameOf(timeout), timeout, $"{NameOf(timeout)} must be equal or greater than 0.")
            Return WaitCore(timeout)
        End Function

        ''' <summary>
        ''' The loop counts only slept time (the elapsed time when the interval is 0), not time spent in attempts. With interval 500 and
        ''' timeout 1200, attempts run at 0, 500 and 1000 ms. timeSpent then reaches 1500 and the
        ''' loop ends. A timeout of 0 gives exactly one attempt.
        ''' </summary>
        Protected Overridable Function WaitCore(ByVal timeout As Integer) As Boolean
            ' A repeat call from the owning thread returns at once, without touching the file or
            ' logging. No count is kept, so one Dispose releases the lock however many Waits
            ' succeeded.
            If IsOwned Then Return True

            ' Deletion is tried once, before the first attempt, and not between retries.
            File.TryDelete(Path, False)

            Dim timeSpent As Integer = 0
            Dim watch = System.Diagnostics.Stopwatch.StartNew()
            ' Nothing only until the first attempt; the loop body always runs at least once, and
            ' the .Result reads after the loop rely on that.
            Dim acquireResult As LockResult = Nothing
            Dim lockAcquired As Boolean
            Do
                acquireResult = TryAcquireFileWaitHandle()

                If CBool(acquireResult) Then
                    LockSucceed(timeSpent, timeout)
                Else
                    LockFailed(timeSpent, timeout, acquireResult)
                    ' With an interval of 0 the sleeps add nothing, so the elapsed time counts instead.
                    If WaitInterval = 0 Then timeSpent = CInt(System.Math.Min(watch.ElapsedMilliseconds, Integer.MaxValue))
                End If

                ' The null-conditional treats a Nothing result as not acquired.
                lockAcquired = If(acquireResult?.Result, False)
            Loop While Not lockAcquired AndAlso timeSpent < timeout

            ' Only the last failure, after the budget is used up, is logged as a timeout; earlier
            ' failures were logged by LockFailed.
            If Not acquireResult.Result Then
                WriteLogForLockTimeOut(timeSpent, timeout)
            End If

            Return CBool(acquireResult)
        End Function

        ''' <summary>
        ''' The caller attributes capture WaitCore's member, file and line, and these are passed on
        ''' so the log entry points at the wait site rather than at this helper.
        ''' </summary>
        Private Sub LockSucceed(ByVal timeSpent As Integer, ByVal timeout As Integer,
            <CallerMemberName> Optional ByVal callerMemberName As String = Nothing, <CallerFilePath> Optional ByVal callerFilePath As String = Nothing, <CallerLineNumber> Optional ByVal callerLineNumber As Integer = 0)
            SetIsOwned(True)
            WriteLogForLockAcquired(timeSpent, timeout, callerMemberName, callerFilePath, callerLineNumber)
        End Sub

        ''' <summary>
        ''' timeSpent is ByRef, so the sleep added here feeds the loop condition in WaitCore. Once
        ''' the budget is used up it returns without sleeping, so the last failed attempt is not
        ''' followed by a useless interval.
        ''' </summary>
        Private Sub LockFailed(ByRef timeSpent As Integer, ByVal timeout As Integer, ByVal acquireResult As LockResult,
            <CallerMemberName> Optional ByVal callerMemberName As String = Nothing, <CallerFilePath> Optional ByVal callerFilePath As String = Nothing, <CallerLineNumber> Optional ByVal callerLineNumber As Integer = 0)
            WriteLogForLockFailed(acquireResult, timeSpent, timeout, callerMemberName, callerFilePath, callerLineNumber)
            If timeSpent >= timeout Then Return

            System.Threading.Thread.Sleep(WaitInterval)
            timeSpent = TryRaiseInteger(timeSpent, WaitInterval)
        End Sub

        ''' <summary>
        ''' Saturating addition. Example: with currentValue 2147483400 and raiseByValue 500,
        ''' maxPossibleValue is 2147483147, so MaxValue is returned instead of an overflow.
        ''' raiseByValue is never negative here, because the constructor rejects negative intervals.
        ''' </summary>
        Private Function TryRaiseInteger(ByVal currentValue As Integer, ByVal raiseByValue As Integer) As Integer
            Const MaxValue As Integer = Integer.MaxValue
            Dim maxPossibleValue = MaxValue - raiseByValue

            If currentValue > maxPossibleValue Then
                Return MaxValue
            End If

            Return currentValue + raiseByValue
        End Function

        ''' <summary>
        ''' Checks existence once without the lock for a cheap early failure, then again under
        ''' StreamHandlerSyncLock so two threads of this instance cannot both pass the check. Any
        ''' exception becomes a failed LockResult carrying it, which WaitCore counts as one more
        ''' failed attempt and which the logs print in full.
        ''' </summary>
        Protected Overridable Function TryAcquireFileWaitHandle() As LockResult
            Dim result As LockResult = LockResult.Failed

            Try
                If System.IO.File.Exists(Path) Then
                    Return result
                End If

                SyncLock StreamHandlerSyncLock
                    If System.IO.File.Exists(Path) Then
                        Return result
                    End If

                    ' While this stream stays open the file exists, so other callers fail at the
                    ' File.Exists checks.
                    StreamHandler = New MELVANIA.IO.TemporaryFileStream(Path, System.IO.FileMode.CreateNew)
                    Return LockResult.Succeed
                End SyncLock
            Catch e As Exception
                result = New LockResult(e)
            End Try

            Return result
        End Function

        ''' <summary>
        ''' Passes the dispose-and-reset of StreamHandler to Invoker.TryInvoke with 20 and a 500 ms
        ''' span. If that reports failure, only a log entry with environment details is written;
        ''' ownership is cleared in either case.
        ''' </summary>
        Private Sub ReleaseWaitHandle()
            Const timeout As Integer = 20
            Dim succeed = Invoker.TryInvoke(Function() Disposable.TryDisposeAndReset(StreamHandler), timeout, TimeSpan.FromMilliseconds(500))
            If Not succeed Then
                Logger.Log(LogEntryFactory.CreateLogEntryByExceptionString(GetLockResultMessage($"release failed after {timeout} seconds."), WriteLogCore().ToString()))
            End If

            SetIsOwned(False)
        End Sub

        Private Sub WriteLogForLockAcquired(ByVal timeSpent As Integer, ByVal timeout As Integer, <CallerMemberName> Optional ByVal callerMemberName As String = Nothing, <CallerFilePath> Optional ByVal callerFilePath As String = Nothing, <CallerLineNumber> Optional ByVal callerLineNumber As Integer = 0)
            ' The entry is built only when Logger.LogLevel does not exceed Debug, which avoids the
            ' string work otherwise.
            If Logger.LogLevel > LogLevel.Debug Then Return

            WriteLogForLockCore(
                GetLockResultMessage($"acquired by thread '{System.Threading.Thread.CurrentThread.Name}' (Id: {System.Threading.Thread.CurrentThread.ManagedThreadId})"),
                WriteLogCore(timeSpent, timeout, LockResult.Succeed),
                callerMemberName, callerFilePath, callerLineNumber)
        End Sub

        Private Sub WriteLogForLockFailed(ByVal acquireResult As LockResult, ByVal timeSpent As Integer, ByVal timeout As Integer, <CallerMemberName> Optional ByVal callerMemberName As String = Nothing, <CallerFilePath> Optional ByVal callerFilePath As String = Nothing, <CallerLineNumber> Optional ByVal callerLineNumber As Integer = 0)
            ' Failures at or past the budget are left to WriteLogForLockTimeOut. The first failure
            ' (timeSpent 0) logs at Debug and later retries log at Verbose.
            If timeSpent >= timeout Then Return

            Dim level = If(timeSpent = 0, LogLevel.Debug, LogLevel.Verbose)
            If Logger.LogLevel > level Then Return

            WriteLogForLockCore(
                GetLockResultMessage($"failed by thread '{System.Threading.Thread.CurrentThread.Name}' (Id: {System.Threading.Thread.CurrentThread.ManagedThreadId})"),
                WriteLogCore(timeSpent, timeout, acquireResult),
                callerMemberName, callerFilePath, callerLineNumber,
                level)
        End Sub

        Private Sub WriteLogForLockTimeOut(ByVal timeSpent As Integer, ByVal timeout As Integer, <CallerMemberName> Optional ByVal callerMemberName As String = Nothing, <CallerFilePath> Optional ByVal callerFilePath As String = Nothing, <CallerLineNumber> Optional ByVal callerLineNumber As Integer = 0)
            If Logger.LogLevel > LogLevel.Debug Then Return

            WriteLogForLockCore(
                GetLockResultMessage($"timeout reached by thread '{System.Threading.Thread.CurrentThread.Name}' (Id: {System.Threading.Thread.CurrentThread.ManagedThreadId})"),
                WriteLogCore(timeSpent, timeout, LockResult.Failed),
                callerMemberName, callerFilePath, callerLineNumber)
        End Sub

        Private Function GetLockResultMessage(ByVal result As String) As String
            Return $"{WaitHandleType} ""{Name}"" lock {result}."
        End Function

        Private Sub WriteLogForLockCore(ByVal message As String, ByVal extendedInfo As String, ByVal callerMemberName As String, ByVal callerFilePath As String, ByVal callerLineNumber As Integer, Optional ByVal level As LogLevel = LogLevel.Debug)
            Logger.Log(LogEntryFactory.CreateLogEntryByExceptionString(message, extendedInfo, level, WaitHandleType, callerMemberName, callerFilePath, callerLineNumber))
        End Sub

        Private Function WriteLogCore() As String
            Dim sb As New StringBuilder()
            WriteLogCore(sb)
            Return sb.ToString()
        End Function

        Private Sub WriteLogCore(ByVal sb As StringBuilder)
            sb.AppendLine("Environment informations:")
            sb.AppendLine($"User: {Environment.UserDomainName}/{Environment.UserName}.")
            sb.AppendLine($"Thread name: {System.Threading.Thread.CurrentThread.Name}")
            sb.AppendLine($"Thread id: {System.Threading.Thread.CurrentThread.ManagedThreadId}.")
            sb.AppendLine($"Name: {Name}")
            sb.Append($"Path: {Path}")
        End Sub

        ''' <summary>
        ''' Joins the interval figures with the environment block from WriteLogCore(sb), plus the
        ''' full exception text when the attempt captured one. Milliseconds are shown as seconds, so
        ''' a WaitInterval of 500 appears as the value 0.5.
        ''' </summary>
        Private Function WriteLogCore(ByVal timeSpent As Integer, ByVal timeout As Integer, ByVal acquireResult As LockResult) As String
            Dim sb As New StringBuilder()

            sb.AppendLine("Interval informations:")
            sb.AppendLine($"Wait interval: {TimeSpan.FromMilliseconds(WaitInterval).TotalSeconds} seconds.")
            sb.AppendLine($"Time waited: {TimeSpan.FromMilliseconds(timeSpent).TotalSeconds}/{TimeSpan.FromMilliseconds(timeout).TotalSeconds} seconds")
            sb.AppendLine()
            WriteLogCore(sb)

            If acquireResult.Error IsNot Nothing Then
                sb.AppendLine()
                sb.AppendLine()
                sb.AppendLine("Exception informations:")
                sb.AppendLine(acquireResult.Error?.ToString())
            End If

            Return sb.ToString()
        End Function

        ''' <summary>
        ''' The release runs only when disposing is True, while the fields are cleared in both
        ''' cases; disposedValue turns repeated calls into no-ops.
        ''' </summary>
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not disposedValue Then
                If disposing Then
                    ReleaseWaitHandle()
                End If

                _Name = Nothing
                _path = Nothing
                _WaitInterval = 0
            End If

            disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
        End Sub
    End Class

End Namespace
