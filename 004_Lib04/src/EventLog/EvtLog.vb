Imports System.Diagnostics.Tracing
Imports System.IO
Imports System.Runtime.CompilerServices
Imports ETWLogging

Namespace EventLog
	''' <summary>
	''' Shared logger that writes to a Windows event log and switches to a plain text file once the
	''' log is nearly full. Init must run first; otherwise creating a missing source fails and the
	''' error reaches only the ETW source.
	''' </summary>
	Public Class EvtLog
		Public Shared _eventlog As System.Diagnostics.EventLog
		Public Shared _alternativeEventlogFile As String
		Protected Shared _logToFile As Boolean = False
		Protected Shared _defaultSource As String = Nothing

		Public Shared Property DefaultSource() As String
			Get
				Return _defaultSource
			End Get
			Set
				_defaultSource = Value
			End Set
		End Property

		Public Shared ReadOnly Property LogToFile() As Boolean
			Get
				Return _logToFile
			End Get
		End Property

		''' <summary>
		''' Uses the Application log, with the app domain's friendly name (without extension) as the
		''' default source.
		''' </summary>
		Public Shared Sub Init(alternativeEventlogFile As String)
			Init("Application", Path.GetFileNameWithoutExtension(AppDomain.CurrentDomain.FriendlyName), alternativeEventlogFile)
		End Sub

		Public Shared Sub Init(log As String, defaultsource As String, alternativeEventlogFile As String)
			_defaultSource = defaultsource
			_alternativeEventlogFile = alternativeEventlogFile

			_eventlog = New System.Diagnostics.EventLog(log, ".")

			' The fill level is checked only when the log does not already overwrite old entries.
			If _eventlog.OverflowAction <> OverflowAction.OverwriteAsNeeded Then
				Dim sizeInKB = GetSizeOfEventlog(_eventlog)

				' A value of -1 means the size could not be found; if even this notice fails, it
				' goes to the file.
				If sizeInKB = -1 Then
					Try
						WriteEntry("Größe des Eventlogs konnte nicht bestimmt werden")
					Catch ex As Exception
						WriteToFile(ex.Message, _defaultSource, EventLogEntryType.Error)
					End Try
				ElseIf _eventlog.MaximumKilobytes - sizeInKB <= 64 Then
					Try
						Dim policy As OverflowAction = _eventlog.OverflowAction
						Dim retentionDays = _eventlog.MinimumRetentionDays

						' The policy is set to overwrite for a moment so the warning fits into the
						' nearly full log. The original policy and retention are then restored.
						_eventlog.ModifyOverflowPolicy(OverflowAction.OverwriteAsNeeded, -1)

						WriteEntry("Für die Ereignisanzeige sind nur noch 64kb oder weniger reserviert! Einträge erflogen in " + _alternativeEventlogFile)

						_eventlog.ModifyOverflowPolicy(policy, retentionDays)
						' From here on every WriteEntry goes to the file, so the next message
						' lands there.
						_logToFile = True
						WriteEntry("Eventlog ist voll bzw. fast voll. Eventlog-Einträge erfolgen jetzt in dieser Datei!")
					Catch ex As Exception
						WriteToFile("In Eventlog konnte nicht geschrieben werden:" + ex.Message, _defaultSource, EventLogEntryType.Error)
					End Try
				End If

			End If
		End Sub

		''' <summary>
		''' Finds the log file path in the registry and rounds its size up to whole KB. For example,
		''' 1025 bytes gives 1 + 1 = 2. Returns -1 if the key, the value or the file is missing.
		''' </summary>
		Public Shared Function GetSizeOfEventlog(log As System.Diagnostics.EventLog) As Long
			Dim sizeInKB As Long = -1

			Using _logKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("System\CurrentControlSet\Services\EventLog\" & log.Log)

			If _logKey IsNot Nothing Then
				Dim logFile = _logKey.GetValue("File")

				If logFile IsNot Nothing Then
					Dim fi As FileInfo = New FileInfo(logFile.ToString())

					If fi.Exists Then
						sizeInKB = fi.Length \ 1024

						If fi.Length Mod 1024 <> 0 Then
							sizeInKB += 1
						End If

					End If

				End If
			End If
			End Using

			Return sizeInKB

		End Function

		''' <summary>
		''' Appends a line starting with CRLF that holds the timestamp, source, type and message.
		''' Does nothing when no file is set.
		''' </summary>
		Private Shared Sub WriteToFile(msg As String, source As String, type As EventLogEntryType)
			If _alternativeEventlogFile IsNot Nothing AndAlso _alternativeEventlogFile.Length > 0 Then My.Computer.FileSystem.WriteAllText(_alternativeEventlogFile, vbCrLf & Now & " " & source & ", " & type.ToString() & ", " & msg, True)
		End Sub

		Public Shared Sub WriteEntry(msg As String)
			WriteEntry(_defaultSource, msg, EventLogEntryType.Information)
		End Sub

		Public Shared Sub WriteEntry(msg As String, type As EventLogEntryType)
			WriteEntry(_defaultSource, msg, type)
		End Sub

		Public Shared Sub WriteEntry(source As String, msg As String)
			WriteEntry(source, msg, EventLogEntryType.Information)
		End Sub

		''' <summary>
		''' When enabled, the ETW source gets the message at matching severity, whether or not the
		''' file or the event log is used. A missing source is registered on first use. Every
		''' exception is swallowed and reported only to ETW.
		''' </summary>
		Public Shared Sub WriteEntry(source As String, msg As String, type As EventLogEntryType)
			Try
				If RalsaliaEventSource.Instance.IsEnabled() Then

					If type = EventLogEntryType.Error Then
						RalsaliaEventSource.Instance.EventLogError(msg)
					Else
						If type = EventLogEntryType.Warning Then
							RalsaliaEventSource.Instance.EventLogWarning(msg)
						Else
							RalsaliaEventSource.Instance.EventLogInfo(msg)
						End If
					End If

				End If

				If source Is Nothing Then
					source = _defaultSource
				End If

				If _logToFile Then
					WriteToFile(msg, source, type)
				Else

					If Not System.Diagnostics.EventLog.SourceExists(source) Then System.Diagnostics.EventLog.CreateEventSource(source, _eventlog.Log)
					System.Diagnostics.EventLog.WriteEntry(source, msg, type)
				End If

			Catch ex As Exception
				RalsaliaEventSource.Instance.EventLogError("Error in EvtLog.WriteEntry():" + ex.Message)
			End Try
		End Sub
	End Class
End NameSpace
