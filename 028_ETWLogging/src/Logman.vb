''' <summary>
''' Runs the logman and tracerpt command-line tools as child processes to create, start, stop, query
''' and delete trace collections and to convert trace files. Run is the single launcher: it feeds
''' each output line to the Log delegate, and it returns False only when launching or reading
''' throws, storing the exception in LastError. Each shared helper builds a fresh Logman whose Log
''' appends to a local list, calls a private command method, then joins or parses the collected
''' lines, so callers get text rather than Booleans. GetStatus parses the table that logman prints
''' when run with no arguments.
''' </summary>
Public Class Logman

    Public Shared ReadOnly Instance As New Logman
    Public Const ConstCmdLogman As String = "logman"
    Const _csCmdTraceReport As String = "tracerpt"

    Public Sub New()

    End Sub

    Public Log As dlgLog
    Private _lastFile As String = String.Empty
    Private _resultRun As String = String.Empty

    Public Property LastError As Exception
    Public ReadOnly Property LastFile
        Get
            Return _lastFile
        End Get
    End Property

    Public Structure StatusInfo
        Public Name As String
        Public Status As String
    End Structure

    Public Shared Function GetStatus() As List(Of StatusInfo)

        Dim messages As New List(Of String)

        Dim logmanRunner As New Logman With
            {
                .Log = Sub(x) messages.Add(x)
            }
        logmanRunner.Status()

        Dim separatorFound As Boolean = False
        Dim statusInfos = New List(Of StatusInfo)

        ' Captures the first column as name, skips one word-character column, and keeps the rest
        ' as status. For example, "Session1   Trace   Running" gives Name Session1 and Status
        ' Running.
        Dim rowPattern As New System.Text.RegularExpressions.Regex("(?<name>[^\s]+)\s+\w+\s+(?<status>.+)")

        For Each msg As String In messages

            ' Rows are read only after the dashed separator line. The first empty or Nothing line
            ' ends the table, including the end-of-stream Nothing from the output handler.
            If separatorFound Then
                If String.IsNullOrEmpty(msg) Then Exit For
                Dim match = rowPattern.Match(msg)
                If match.Success Then
                    statusInfos.Add(New StatusInfo With
                          {
                            .Name = match.Groups("name").Value,
                            .Status = match.Groups("status").Value.Trim
                          })
                End If

            End If

            If msg IsNot Nothing AndAlso msg.StartsWith("-----") Then separatorFound = True


        Next

        Return statusInfos

    End Function

    Public Shared Function StartCollection(name) As String
        Return Run(name, "Start")
    End Function
    Public Shared Function QueryCollection(name) As String
        Return Run(name, "Query")
    End Function
    Public Shared Function StopCollection(name) As String
        Return Run(name, "Stop")
    End Function
    Public Shared Function DeleteCollection(name) As String
        Return Run(name, "Delete")
    End Function

    ''' <summary>
    ''' Unknown method strings throw. The Boolean result of the command is dropped, so a launch
    ''' failure shows up only as an empty string.
    ''' </summary>
    Public Shared Function Run(name, method) As String


        Dim messages As New List(Of String)
        Dim logmanRunner As New Logman With
            {
              .Log = Sub(x As String)
                         messages.Add(x)
                     End Sub
            }
        Select Case method
            Case "Start"
                logmanRunner.Start(name)
            Case "Stop"
                logmanRunner.Stop(name)
            Case "Query"
                logmanRunner.Query(name)
            Case "Delete"
                logmanRunner.Delete(name)

            Case Else
                Throw New Exception("Unkown Method")

        End Select

        Dim sb As New Text.StringBuilder

        ' Empty and Nothing lines are dropped, including the end-of-output marker.
        For i = 0 To messages.Count - 1
            If Not String.IsNullOrEmpty(messages.Item(i)) Then
                sb.AppendLine(messages.Item(i))
            End If
        Next

        Return sb.ToString

    End Function

    Public Shared Function CreateCollecion(cmd As String, args As String) As String

        Dim messages As New List(Of String)
        Dim logmanRunner As New Logman With
            {
              .Log = Sub(x As String)
                         messages.Add(x)
                     End Sub
            }
        ' cmd and args go straight to the process, so the caller supplies the whole command line.
        logmanRunner.Run(cmd, args, True)

        Dim sb As New Text.StringBuilder

        For i = 0 To messages.Count - 1
            If Not String.IsNullOrEmpty(messages.Item(i)) Then
                sb.AppendLine(messages.Item(i))
            End If
        Next

        Return sb.ToString

    End Function

    Public Function ToXML(etlFile As String) As Boolean
        Dim ok = Run(_csCmdTraceReport, etlFile, True)
        If ok Then
            ' Without -o, tracerpt writes its report to dumpfile.xml in the working directory.
            Diagnostics.Process.Start("dumpfile.xml")
        End If
        Return ok
    End Function

    Public Shared Function GetArgs(name As String, remoteSvr As String, flags As Integer, level As Integer, manifest As String, filename As String) As String
        Dim args = $" create trace {name}"
        If Not String.IsNullOrEmpty(remoteSvr) Then args &= $" -s {remoteSvr}"
        ' Triple braces emit literal braces around manifest. With name S1, no server, flags 0,
        ' level 4, manifest abc and filename out.etl, the result is " create trace S1 -p {abc} 0 4
        ' -o out.etl".
        args &= $" -p {{{manifest}}} {flags} {level} -o {filename}"
        Return args
    End Function


    Private Function CreateAdvanced(name As String, remoteSvr As String,
                            flags As Integer, level As Integer, manifest As String, filename As String) As Boolean

        ' LastFile is set before the command runs, so it names the requested file even if logman
        ' fails.
        _lastFile = filename

        Dim args = GetArgs(name, remoteSvr, flags, level, manifest, filename)
        Return Run(ConstCmdLogman, args, True)

    End Function

    Private Function Start(name) As Boolean

        If Run(ConstCmdLogman, " start " & name, True) Then Return True
        Return False
    End Function

    Private Function [Stop](name) As Boolean

        If Run(ConstCmdLogman, " stop " & name, True) Then Return True
        Return False
    End Function

    Private Function Delete(name) As Boolean

        Return Run(ConstCmdLogman, " delete " & name, True)

    End Function

    Private Function Status() As Boolean
        Return Run(ConstCmdLogman, "", True)
    End Function

    Private Function Query(name As String) As Boolean
        Return Run(ConstCmdLogman, " query " & name, True)

    End Function

    Public Function Run(cmd As String, args As String, Optional readdata As Boolean = False) As Boolean

        Try
            ' Resetting these on every call means LastError describes only the latest run.
            _resultRun = String.Empty
            LastError = Nothing

            Using p As New Process

                p.StartInfo.FileName = cmd
                p.StartInfo.Arguments = args
                p.StartInfo.CreateNoWindow = False
                p.StartInfo.UseShellExecute = False
                p.StartInfo.LoadUserProfile = True
                p.StartInfo.RedirectStandardError = True
                p.StartInfo.RedirectStandardOutput = True
                p.StartInfo.StandardOutputEncoding = System.Text.Encoding.GetEncoding("ibm850")
                AddHandler p.OutputDataReceived, AddressOf SortOutputHandler
                p.Start()


                ' Standard output is read asynchronously through SortOutputHandler while standard
                ' error is read to the end synchronously, so neither redirected pipe can fill and
                ' block the child.
                p.BeginOutputReadLine()
                Dim errText = p.StandardError.ReadToEnd()
                ' WaitForExit without a timeout also waits for the asynchronous output reader to
                ' finish, so every output line has reached Log before the error text is logged.
                p.WaitForExit()
                If Not String.IsNullOrEmpty(errText) Then Log(errText.TrimEnd())

            End Using

            ' A nonzero exit code still returns True; only an exception while starting or reading
            ' gives False.
            Return True

        Catch ex As Exception
            LastError = ex
        End Try
        Return False

    End Function

    Private Sub SortOutputHandler(ByVal sendingProcess As Object, ByVal outLine As DataReceivedEventArgs)

        ' Data is Nothing once, when the output stream closes, so Log must accept Nothing.
        Log(outLine.Data)
        _resultRun &= outLine.Data

    End Sub


    Public Delegate Sub dlgLog(ByVal msg As String)


End Class
