Imports System.IO
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.Threading
Imports System.Windows.Input

Imports MELVANIA.Core
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Convert
Imports MELVANIA.Documents.Printing.Collection
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Stationeries
Imports MELVANIA.Documents.Utils

Namespace Printing
	''' <summary>
	''' Class PDF995 inherits FilePrinterBase.
	''' </summary>
	Friend Class PDF995
		Inherits FilePrinterBase
#Region "Constants"

		Friend Const PRINTER_NAME As String = "PDF995"

#End Region

#Region "Vars"

		Private Const PATH_FROM_ROOT As String = "pdf995\res\pdf995.ini"

		Private Const REG_LOCAL_MACHINE As String = "HKEY_LOCAL_MACHINE\SOFTWARE\PDF995\Path"
		Private Const REG_PO5 As String = "HKEY_CURRENT_USER\Software\MELRIDOR\TelteRia\PDFConverter\PDF995IniFile"

		Private Const PAGE_SIZE As String =
			          "a4       8.3   11.7"

		<ThreadStatic>
		Private _iniStored As Boolean = False

		<ThreadStatic>
		Private _gswin32ProcessIds As List(Of Integer)

		Private _IniBackupPath As String
		Private _IniWaitForPath As String

		<ThreadStatic>
		Private ReadOnly _iniPath As String = GetIniPath()

#End Region

		Public Sub New()
			' The wait file and the backup sit in the same folder as the ini.
			If Not String.IsNullOrEmpty(IniPath) Then
				_IniWaitForPath = Path.Combine(Directory.GetParent(IniPath).FullName, "WAITFOR.TALDENO")
				_IniBackupPath = Path.Combine(Directory.GetParent(IniPath).FullName, "pdf995.bak")
			End If
			_gswin32ProcessIds = New List(Of Integer)
		End Sub

#Region "Properties"

		''' <summary>
		''' Umlaute
		''' </summary>
		''' <returns>IEnumerable of String</returns>
		Public Shared Function Umlaute() As IEnumerable(Of String)
			Return {"ä", "ö", "ü"}
		End Function

		''' <summary>
		''' Ini backupped.
		''' </summary>
		''' <value>The ini stored.</value>
		Friend Property IniStored As Boolean
			Get
				Return _iniStored
			End Get
			Set(value As Boolean)
				If _iniStored = value Then Return

				_iniStored = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the gswin32c ids.
		''' </summary>
		''' <value>The gswin32c ids.</value>
		Private Property Gswin32ProcessIds As List(Of Integer)
			Get
				Return _gswin32ProcessIds
			End Get
			Set(value As List(Of Integer))
				If _gswin32ProcessIds Is value Then Return

				_gswin32ProcessIds = value
			End Set
		End Property

		''' <summary>
		''' Gets the backup ini file path backupPath.
		''' </summary>
		''' <value>The backup ini path.</value>
		Private ReadOnly Property IniBackupPath As String
			Get
				Return _IniBackupPath
			End Get
		End Property

		''' <summary>
		''' Gets the waitfor ini file path.
		''' </summary>
		''' <value>The waitfor ini path.</value>
		Private ReadOnly Property IniWaitForPath As String
			Get
				Return _IniWaitForPath
			End Get
		End Property

		''' <summary>
		''' Gets the path for the PDF995.ini filePath.
		''' </summary>
		''' <value>PDF995.ini filePath.</value>
		Friend ReadOnly Property IniPath As String
			Get
				Return _iniPath
			End Get
		End Property

#End Region

#Region "Methods"

		''' <summary>
		''' Gets the PDF995.ini path.
		''' </summary>
		''' <returns>PDF995.ini path.</returns>
		Private Function GetIniPath() As String
			Dim value = String.Empty

			' Search on Host
			If RegHlp.GetKeyVal(REG_PO5, value) <> RegHlp.Invalid AndAlso
			   File.Exists(value) Then
				Return value

			ElseIf RegHlp.GetKeyVal(REG_LOCAL_MACHINE, value) <> RegHlp.Invalid AndAlso
				File.Exists(Path.Combine(value, PATH_FROM_ROOT)) Then
				Return Path.Combine(value, PATH_FROM_ROOT)

			Else
				For Each defaultPath In GetDefaultPaths()
					' Search on Drives
					If Not File.Exists(defaultPath) Then Continue For

					Return defaultPath
				Next

				Return String.Empty
			End If
		End Function

		''' <summary>
		''' Gets the default paths.
		''' </summary>
		''' <returns>List of string</returns>
		Private Function GetDefaultPaths() As List(Of String)
			Return New List(Of String) From {
				Path.Combine("C:\", PATH_FROM_ROOT),
				Path.Combine("C:\Programme", PATH_FROM_ROOT),
				Path.Combine("C:\Program Files", PATH_FROM_ROOT),
				Path.Combine("C:\Program Files (x86)", PATH_FROM_ROOT)
			}
		End Function

		''' <summary>
		''' Store PDF995 ini File.
		''' </summary>
		''' <returns>Boolean</returns>
		Friend Function StoreIni() As Boolean
			If String.IsNullOrEmpty(IniPath) OrElse
			   Not File.Exists(IniPath) Then Return False

			' Store Settings
			IniStored = Utils.IO.File.Move(IniPath, IniBackupPath)

			Return IniStored
		End Function

		''' <summary>
		''' Restores the PDF995 Ini.
		''' </summary>
		''' <returns>Boolean</returns>
		Friend Function RestoreIni() As Boolean
			If String.IsNullOrEmpty(IniPath) Then Return False

			Dim success As Boolean = False
			Dim counter As Integer = 0

			' Without a stored backup there is nothing to move back, and moving would overwrite
			' the ini.
			If Not IniStored Then Return False

			' Tries the move up to 5 times, 250 ms apart, pumping messages between tries.
			Do
				' Restore Settings
				If Utils.IO.File.Move(IniBackupPath, IniPath) Then
					success = True
				Else
					Application.DoEvents()
					Thread.Sleep(250)

					counter += 1
				End If

			Loop While Not success AndAlso counter < 5

			' IniStored is cleared only on success, so a later RestoreSettings retries the
			' restore.
			If IniStored Then IniStored = Not success

			Return success
		End Function

		''' <summary>
		''' Writes PDF995.ini File.
		''' </summary>
		Private Sub WriteIni(documentDestination As String,
		                     stationeryMode As Stationeries.StationeryMode,
		                     printingPageSize As String)

			' CInt(True) is -1 in VB, so Math.Abs yields "1" for True and "0" for False.
			Dim activateStationery As String = Global.System.Math.Abs(CInt(stationeryMode <> Stationeries.StationeryMode.None)).ToString
			Dim printStationeryOnFirstSideOnly As String = Global.System.Math.Abs(CInt(stationeryMode = Stationeries.StationeryMode.First)).ToString
			' An empty or Nothing size falls back to the A4 line in PAGE_SIZE.
			Dim pageSize As String = If(String.IsNullOrEmpty(printingPageSize), PAGE_SIZE, printingPageSize)

			Dim sb As New System.Text.StringBuilder
			sb.AppendLine("[Parameters]")
			sb.AppendLine("Output File=" & documentDestination)

			sb.AppendLine("Autostationery=" & activateStationery)
			sb.AppendLine("Stationery Page One=" & printStationeryOnFirstSideOnly)
			sb.AppendLine("Background Stationery=1")
			sb.AppendLine("Autolaunch=0")
			sb.AppendLine("Size=" & pageSize)

			' When the driver finishes a file it runs this command, which copies the backup ini to
			' WAITFOR.TALDENO. WaitForPrintCompletion polls for that file, so the backup must still
			' exist at IniBackupPath while a job runs.
			sb.AppendLine("ProcessPDF=" & Path.Combine(Environment.SystemDirectory, "cmd.exe") & " /c copy """ & IniBackupPath & """ """ & IniWaitForPath & """")

			' StoreIni has already moved the user's ini to the backup, so this job-specific file
			' takes its place until RestoreIni moves the backup back.
			File.WriteAllText(IniPath, sb.ToString)
		End Sub

		''' <summary>
		''' Prints the specified items with PDF995.
		''' </summary>
		''' <param name="items">The PDF files.</param>
		''' <param name="saveOptions">The save options.</param>
		''' <param name="printingPageSize">The printing page size.</param>
		Friend Overloads Sub Print(items As DocumentCollection,
		                 saveOptions As ISaveOptions,
		                 Optional printingPageSize As String = Nothing)

			Using ppq = New VirtualPrinterQueue(Converting.Converter.PDF995)
				' If the queue cannot be entered, nothing in the collection is printed.
				If Not ppq.WaitOne Then Return

				' ToList takes a snapshot, because printing changes each item's Status while the
				' loop runs.
				For Each item In items.Items.Where(Function(d) d.Status = Status.Attribute.None).ToList
					Print(item, saveOptions, printingPageSize)
				Next
			End Using
		End Sub

		''' <summary>
		''' Prints the specified item with PDF995.
		''' </summary>
		''' <param name="item">The document item.</param>
		''' <param name="saveOptions">The save options.</param>
		''' <param name="printingPageSize">The printing page size.</param>
		Private Overloads Sub Print(item As Collection.Document,
		                  saveOptions As ISaveOptions,
		                  Optional printingPageSize As String = Nothing)

			Using ppq = New VirtualPrinterQueue(Converting.Converter.PDF995)
				If Not ppq.WaitOne Then Return

				FilePrinterExtensions.PrintFile(Me, item.Source, item.Destination, saveOptions, Converting.Converter.PDF995)
				item.Modify(Status.Attribute.Ok)

				' Get Omni
				If item.Status <> Status.Attribute.PrinterNoFileAssociation Then Return

				' With OmniFormat installed, the item is reset to None and converted through it.
				' Otherwise, supported extensions are marked PDF995GetOmni.
				If PDF995OmniFormat.Installed Then
					item.Modify(Status.Attribute.None)
					PDF995OmniFormat.Run(item, saveOptions, False)
				ElseIf PDF995OmniFormat.SupportedFiles.Contains(Path.GetExtension(item.Source).ToUpperInvariant) Then
					item.Modify(Status.Attribute.PDF995GetOmni)
				End If
			End Using
		End Sub

		''' <summary>
		''' Prints the specified printer file.
		''' </summary>
		''' <param name="printerFile">The printer file to print.</param>
		''' <exception cref="PrintingException"></exception>
		Protected Overrides Sub Print(printerFile As IPrinterFile)
			Dim extension As String = Path.GetExtension(printerFile.WorkingSourcePath).ToLowerInvariant

			' The first Case that evaluates True wins, so the order of these cases decides which
			' printer method handles an extension.
			Select Case True
				Case Supported.Text.Contains(extension)

					Dim printer = New Printer
					If Not printer.PrintWordFile(printerFile.WorkingSourcePath, PRINTER_NAME, True) Then _
						Throw New PrintingException(Status.Attribute.Failed)

				Case String.Equals(extension, ".xml", StringComparison.OrdinalIgnoreCase)

					Dim printer = New Printer
					If Not printer.PrintPlainFile(printerFile.WorkingSourcePath) Then _
						Throw New PrintingException(Status.Attribute.Failed)

				Case Supported.Cells.Contains(extension)

					Dim printer = New Printer
					If Not printer.PrintExcelFile(printerFile.WorkingSourcePath, True) Then _
						Throw New PrintingException(Status.Attribute.Failed)

				Case Supported.Email.Contains(extension)

					Dim printer = New Printer
					If Not printer.PrintMailFile(printerFile.WorkingSourcePath) Then _
						Throw New PrintingException(Status.Attribute.Failed)

				Case Supported.Web.Contains(extension)

					Dim printer = New Printer
					If Not printer.PrintWebFile(printerFile.WorkingSourcePath, printerFile.WorkingTargetPath) Then _
						Throw New PrintingException(Status.Attribute.Failed)

				Case Supported.Imaging.Contains(extension)

					Dim printer = New Printer
					If Not printer.PrintImageFile(printerFile.WorkingSourcePath, PRINTER_NAME) Then _
						Throw New PrintingException(Status.Attribute.Failed)

				Case {".tif", ".tiff"}.Contains(extension)

					Dim printer = New Printer
					If Not printer.PrintOtherFile(printerFile.WorkingSourcePath,
					                             PRINTER_NAME) Then _
						Throw New PrintingException(Status.Attribute.PrinterNoFileAssociation,
						                                  printerFile.WorkingSourcePath, Environment.NewLine,
						                                  extension)

				Case Supported.Modi.Contains(extension)

					Dim modiDocument As New ModiHlp.DocumentImaging
					Try
						modiDocument.Documents.Append(printerFile.WorkingSourcePath)

						' Single throws unless the document holds exactly one item, which is the file
						' just appended.
						Dim modiStatus = modiDocument.Documents.Items.Single.Print

						Select Case modiStatus
							Case ModiHlp.Status.Attribute.Failed

								Throw New PrintingException(Status.Attribute.Failed)

							Case ModiHlp.Status.Attribute.Incomplete

								Throw New PrintingException(Status.Attribute.Incomplete)

							Case ModiHlp.Status.Attribute.ModiNotInstalled

								Throw New PrintingException(Status.Attribute.ModiNotInstalled)

						End Select
					Finally
						' Runs whether or not an exception was thrown above.
						modiDocument.Clear()
					End Try

				Case Else

					Dim printer = New Printer
					If Not printer.PrintOtherFile(printerFile.WorkingSourcePath, Nothing) Then _
						Throw New PrintingException(Status.Attribute.PrinterNoFileAssociation,
						                                  printerFile.WorkingSourcePath, Environment.NewLine,
						                                  extension)

			End Select
		End Sub

		''' <summary>
		''' Stores the gswin32c processids.
		''' </summary>
		Private Sub StoreGswin32c()
			Gswin32ProcessIds.Clear()

			' Store Process IDs
			For Each p In Process.GetProcessesByName("gswin32c")
				Gswin32ProcessIds.Add(p.Id)
			Next
		End Sub

		''' <summary>
		''' Checks the access.
		''' </summary>
		''' <returns><c>True</c> if successful; otherwise, <c>False</c>.</returns>
		Friend Function CheckAccess() As Boolean
			Const HasAccess As Boolean = True

			' With Administrator Rights no need to validate anything
			If My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator) Then Return HasAccess

			Dim di As New DirectoryInfo(Directory.GetParent(IniPath).FullName)

			Dim acl As DirectorySecurity = di.GetAccessControl(AccessControlSections.Access)
			' Only explicit rules are read. Inherited rules are ignored.
			Dim rules As AuthorizationRuleCollection = acl.GetAccessRules(True, False, GetType(NTAccount))

			' A folder with no explicit rules is treated as accessible.
			If rules Is Nothing OrElse rules.Count <= 0 Then Return HasAccess

			Dim rulesList As New List(Of FileSystemAccessRule)

			For Index = 0 To rules.Count - 1
				rulesList.Add(CType(rules(Index), FileSystemAccessRule))
			Next

			' AndAlso binds tighter than OrElse. A rule grants access with FullControl, with
			' Modify, or with both Delete and WriteData.
			Dim access = rulesList.Exists(Function(acrItem) (acrItem.FileSystemRights And
			                                                 FileSystemRights.FullControl) =
			                                                FileSystemRights.FullControl OrElse
			                                                (acrItem.FileSystemRights And
			                                                 FileSystemRights.Modify) =
			                                                FileSystemRights.Modify OrElse
			                                                (acrItem.FileSystemRights And
			                                                 FileSystemRights.Delete) =
			                                                FileSystemRights.Delete AndAlso
			                                                (acrItem.FileSystemRights And
			                                                 FileSystemRights.WriteData) =
			                                                FileSystemRights.WriteData)

			rulesList.Clear()

			Return access
		End Function

		''' <summary>
		''' Deletes the wait for file.
		''' </summary>
		Friend Sub DeleteWaitFile()
			' File.Delete does not throw for a missing file, so an absent wait file counts as
			' success. Up to 5 attempts are made, 500 ms apart.
			Dim success As Boolean = Invoker.TryInvoke(
				Function()
					File.Delete(IniWaitForPath)
					Return True
				End Function, 5, TimeSpan.FromMilliseconds(500))

			If success Then Return

			Throw New PrintingException(Status.Attribute.PDF995CantDeleteWaitFile)
		End Sub

		''' <summary>
		''' Waits for the pdf file creation and returns if the process should be aborted.
		''' </summary>
		''' <param name="path">The path of the file to create.</param>
		''' <exception cref="PrintingException"></exception>
		Friend Sub WaitForPrintCompletion(path As String)
			Dim delay As Integer = 0
			Dim speed As Integer = 250
			' Number of 250 ms polls before asking whether to give up: 120 * (1000 / 250) = 480
			' polls, about two minutes.
			Dim treshold As Integer = CInt(120 * (1000 / speed))
			Dim caption As String = $"PDF995 ({System.IO.Path.GetFileName(path)})"

			Do While Not File.Exists(IniWaitForPath)

				' Holding F8 while polling offers to abort. Only a Yes cleans up and throws
				' Aborted.
				If Keyboard.IsKeyDown(Key.F8) AndAlso Request(My.Resources.AbortedProcess, caption) Then
					FinalizeAbort(path)
					Throw New PrintingException(Status.Attribute.Aborted)
				End If

				' The same cleanup as a user abort: kill the new gswin32c process and delete the
				' partial PDF.
				If delay = treshold AndAlso Request(My.Resources.ConvertTakesVeryLong, caption) Then
					FinalizeAbort(path)
					Throw New PrintingException(Status.Attribute.Aborted)
				End If

				Application.DoEvents()
				Thread.Sleep(250)

				' The delay stops at threshold + 1 (481), so the "takes very long" question is
				' asked at most once per job. After a No, polling continues with no time limit.
				If delay <= treshold Then delay += 1
			Loop
		End Sub

		''' <summary>
		''' Requests the process abortion from the user.
		''' </summary>
		''' <param name="content">The content textm of the request messagebox.</param>
		''' <param name="title">The caption of the request messagebox.</param>
		''' <returns><c>True</c> if successful; otherwise, <c>False</c>.</returns>
		Private Function Request(content As String, title As String) As Boolean
			Return MsgBox(content, MsgBoxStyle.YesNo, title) = MsgBoxResult.Yes
		End Function

		''' <summary>
		''' Finalizes the abortion process.
		''' </summary>
		''' <param name="dest">The destination path of the PDF file to create.</param>
		Private Sub FinalizeAbort(dest As String)

			'Kill gswin32c process if this one was started with the PDF995 process after the current one				
			Try
				' Kills only the first gswin32c process whose id was not recorded by StoreGswin32c
				' in PrePrint. Failures, such as a process that already exited, are ignored.
				For Each p In Process.GetProcessesByName("gswin32c")
					If Gswin32ProcessIds.Contains(p.Id) Then Continue For

					p.Kill()
					Exit For
				Next
			Catch ex As Exception
			End Try

			' Wait for process
			Thread.Sleep(20)

			' Remove PDF garbage
			Invoker.TryInvoke(Sub() File.Delete(dest), 5, TimeSpan.FromMilliseconds(500))
		End Sub

		''' <summary>
		''' Creates a printer file.
		''' </summary>
		''' <param name="sourcePath">The source path.</param>
		''' <param name="targetPath">The target path.</param>
		''' <param name="saveOptions">The save options.</param>
		''' <returns>PDF995PrinterFile.</returns>
		Public Overrides Function CreatePrinterFile(sourcePath As String,
		                                            targetPath As String,
		                                            saveOptions As ISaveOptions) As IPrinterFile

			Return New PDF995PrinterFile(sourcePath, targetPath, saveOptions)
		End Function

		''' <summary>
		''' Pre-Processes the printer file before printing it with PDF995.
		''' </summary>
		''' <param name="printerFile">The printer file to pre-process.</param>
		Public Overrides Sub PrePrint(printerFile As IPrinterFile)
			' A leftover WAITFOR.TALDENO would end the next wait at once, so it is removed before
			' printing. The gswin32c snapshot taken next lets an abort kill only the process this
			' job started.
			DeleteWaitFile()

			StoreGswin32c()
		End Sub

		''' <summary>
		''' Post-Processes the printer file after printing it with PDF995.
		''' </summary>
		''' <param name="printerFile">The printer file to post-process.</param>
		Public Overrides Sub PostPrint(printerFile As IPrinterFile)
			WaitForPrintCompletion(printerFile.WorkingTargetPath)

			' Remove wait file
			Invoker.TryInvoke(Sub() File.Delete(IniWaitForPath), 5, TimeSpan.FromMilliseconds(500))

			Application.DoEvents()
			' A short pause before the base post-processing runs on the finished PDF.
			Thread.Sleep(500)

			MyBase.PostPrint(printerFile)
		End Sub

		''' <summary>
		''' Writes the printer related settings.
		''' </summary>
		''' <param name="printerFile">The printer file.</param>
		Public Overrides Sub WriteSettings(printerFile As IPrinterFile)
			Dim smc As New StationeryModeConverter()
			' Always passes PAGE_SIZE, so this path always prints A4.
			WriteIni(printerFile.WorkingTargetPath, smc.ToStationeryMode(printerFile.SaveOptions), PAGE_SIZE)
		End Sub

		''' <summary>
		''' Stores the printer related settings.
		''' </summary>
		Public Overrides Sub StoreSettings()
			' Order matters. The ini must exist and the folder must be writable before StoreIni
			' moves the ini away.
			If Not File.Exists(IniPath) Then Throw New PrintingException(Status.Attribute.PDF995IniNotFound)
			If Not CheckAccess() Then Throw New PrintingException(Status.Attribute.PDF995NoAccessToIniDir)

			If Not StoreIni() Then Throw New PrintingException(Status.Attribute.PDF995NoAccessToIniDir)
		End Sub

		''' <summary>
		''' Restores the printer related settings.
		''' </summary>
		''' <param name="printerFile">The printer file.</param>
		Public Overrides Sub RestoreSettings(printerFile As IPrinterFile)
			' Runs only when a backup was made. A failed restore leaves the user's settings in
			' pdf995.bak, so it is logged as fatal.
			If IniStored AndAlso Not RestoreIni() _
				Then Logger.Log("Unable to restore PDF995.ini", LogLevel.Fatal)

		End Sub

#End Region

	End Class

End Namespace
