Imports System.Runtime.Remoting.Channels.Ipc
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Channels
Imports MELVANIA.Documents.Convert
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Drawing.Printing
Imports System.Windows.Forms


Namespace Printing

  ''' <summary>
  ''' Drives an external virtual PDF printer and waits for it to report back over IPC. The expected
  ''' call order is StoreSettings, WriteSettings, PrePrint, Print, PostPrint, then RestoreSettings.
  ''' WriteSettings tags the job with a fresh print number, PrePrint opens the IPC channel, and
  ''' PostPrint waits until the printer process calls SendPrintJobReady.
  ''' </summary>
  Friend Class UniversalPdfPrinter

    Inherits FilePrinterBase

    Event PrintJobStarted(pdffile As String)
    Event PrintJobFinished(pdffile As String)

    ''' <summary>
    ''' Delegates to Printer.IsInstalledCore and checks PRINTER_NAME unless another name is passed.
    ''' </summary>
    Public Shared ReadOnly Property IsTelteRiaPrinterInstalled(Optional PrinterName As String = PRINTER_NAME) As Boolean
      Get
        Return Printer.IsInstalledCore(PrinterName)
      End Get
    End Property

    ''' <summary>
    ''' Upper bound in milliseconds (30 s) for the PostPrint wait loop.
    ''' </summary>
    Const MaxTime4PrintJob As Integer = 30000
    Const PrinterTempConfig As String = "UniversalPDFPrinter.temp"


#Region " Member and Properties "

    Friend Const PRINTER_NAME As String = "UNIVERSAL PDF PRINTER"

    ''' <summary>
    ''' Set to True in PrePrint and cleared by PrintJobFinish. While it stays True, PostPrint keeps
    ''' polling.
    ''' </summary>
    Private _wait4Job As Boolean = False

    Private _lastpdffile As String
    Private _lastuser As String

    ''' <summary>
    ''' Generated in WriteSettings. PostPrint compares it with _lastprintnumber, which only the IPC
    ''' callback sets, to recognise that its own job is done.
    ''' </summary>
    Private _currentPrintNumber As String
    Private _lastprintnumber As String

#End Region

#Region " Main Methods "

    ''' <summary>
    ''' Runs a single document under the VirtualPrinterQueue for this converter. If WaitOne returns
    ''' False, nothing is printed and the status is returned unchanged. Exceptions are recorded on
    ''' the document through Modify instead of being rethrown.
    ''' </summary>
    Friend Overloads Function Print(documentItem As Printing.Collection.Document) As MELVANIA.Documents.Convert.Status.Attribute

      Using vpp As New VirtualPrinterQueue(Converting.Converter.UniversalPdfPrinter)
        If vpp.WaitOne() Then
          Try
            PrintCore(documentItem.Source, documentItem.Destination)
          Catch ex As PrintingException
            documentItem.Modify(ex)
          Catch ex As Exception
            documentItem.Modify(ex)
          End Try
        End If
      End Using

      Return documentItem.Status

    End Function

    ''' <summary>
    ''' Chooses a print route by file extension and turns every failure into a PrintingException.
    ''' Select Case True tests the cases in order, so an extension present in several lists takes
    ''' the first matching route.
    ''' </summary>
    Private Sub PrintCore(sourcePath As String, targetPath As String)

      Dim removeChannel As Boolean

      Try

        Dim extension As String = String.Empty

        ' GetExtension keeps the dot, so "Report.PDF" becomes ".pdf". A name without an extension
        ' yields an empty string, which normally reaches Case Else.
        extension = Path.GetExtension(sourcePath).ToLowerInvariant()

        Select Case True

          Case Supported.Text.Contains(extension) 'TXT, CSV, HTML
            Dim objPrinter As New Printer()
            If False = objPrinter.PrintWordFile(sourcePath, PRINTER_NAME, True) Then
              Throw New PrintingException(Convert.Status.Attribute.Failed)
            End If

          Case extension = ".xml"
            Dim objPrinter As New Printer()
            If False = objPrinter.PrintPlainFile(sourcePath) Then
              Throw New PrintingException(Convert.Status.Attribute.Failed)
            End If

          Case Supported.Cells.Contains(extension) 'XLS, XLT
            Dim objPrinter As New Printer()
            If False = objPrinter.PrintExcelFile(sourcePath, True) Then
              Throw New PrintingException(Convert.Status.Attribute.Failed)
            End If

          Case Supported.Email.Contains(extension) 'MSG, EML, MHT, MHTML
            Dim objPrinter As New Printer()
            If False = objPrinter.PrintMailFile(sourcePath) Then
              Throw New PrintingException(Convert.Status.Attribute.Failed)
            End If

          Case Supported.Web.Contains(extension)
            Dim objPrinter As New Printer()
            If False = objPrinter.PrintWebFile(sourcePath, targetPath) Then
              Throw New PrintingException(Convert.Status.Attribute.Failed)
            End If

          Case Supported.Imaging.Contains(extension)
            Dim objPrinter As New Printer()
            If False = objPrinter.PrintImageFile(sourcePath, PRINTER_NAME) Then
              Throw New PrintingException(Convert.Status.Attribute.Failed)
            End If

          ' A failure on this route is reported as PrinterNoFileAssociation, not Failed.
          Case {".tif", ".tiff"}.Contains(extension)
            Dim objPrinter As New Printer()
            If False = objPrinter.PrintOtherFile(sourcePath, PRINTER_NAME) Then
              Throw New PrintingException(Convert.Status.Attribute.PrinterNoFileAssociation)
            End If

          ' Exactly one document is appended, so Single() finds one item. Statuses other than the
          ' three mapped below count as success.
          Case Supported.Modi.Contains(extension)
            Dim docModi As New ModiHlp.DocumentImaging()
            docModi.Documents.Append(sourcePath)
            Select Case docModi.Documents.Items.Single().Print()
              Case ModiHlp.Status.Attribute.ModiNotInstalled
                Throw New PrintingException(Convert.Status.Attribute.ModiNotInstalled)
              Case ModiHlp.Status.Attribute.Incomplete
                Throw New PrintingException(Convert.Status.Attribute.Incomplete)
              Case ModiHlp.Status.Attribute.Failed
                Throw New PrintingException(Convert.Status.Attribute.Failed)
            End Select

          ' PostScript bypasses Printer and goes straight to the printer executable.
          Case {".ps", ".eps"}.Contains(extension) '.PS, .EPS
            If False = PrintPostScriptFile(sourcePath) Then
              Throw New PrintingException(Convert.Status.Attribute.Failed)
            End If

          Case Else

            Dim objPrinter As New Printer()
            ' Passing Nothing as the printer name leaves the choice of printer to PrintOtherFile.
            If Not objPrinter.PrintOtherFile(sourcePath, Nothing) Then
              Throw New PrintingException(Convert.Status.Attribute.PrinterNoFileAssociation)
            End If

        End Select
      Catch ex As PrintingException
        ' removeChannel is set only on failure, so the Finally cleanup runs just for failed jobs.
        removeChannel = True
        Throw
      Catch ex As Exception
        removeChannel = True
        Throw New PrintingException(ex)
      Finally
        If removeChannel Then
          ClearChannelService()
          ' Only the first running process with this name is considered.
          Dim universalPdfPrinterProcess As Process =
            Process.GetProcessesByName("Universal-PDF-Printer").FirstOrDefault()

          If universalPdfPrinterProcess IsNot Nothing AndAlso
            Not universalPdfPrinterProcess.HasExited Then
            ' CloseMainWindow returns False when no close message could be sent, and only then is
            ' the process killed and a warning logged with the source path.
            If Not universalPdfPrinterProcess.CloseMainWindow() Then
              universalPdfPrinterProcess.Kill()
              MELVANIA.Diagnostics.Logging.Logger.Log(
                String.Format(
                  My.Resources.UniversalPdfPrinterExeKilled,
                  sourcePath),
                MELVANIA.Diagnostics.Logging.LogLevel.Warning,
                Nothing)
            End If
          End If
        End If
      End Try

      ' Reached only on success, because both Catch branches rethrow.
      GC.Collect()
      GC.Collect()
      Application.DoEvents()
      System.Threading.Thread.Sleep(20)

    End Sub

    ''' <summary>
    ''' Returns True as soon as the printer executable has been started and does not wait for it to
    ''' finish. Any exception, including a missing registry value, yields False.
    ''' </summary>
    Private Function PrintPostScriptFile(documentSource As String) As Boolean

      Dim res As Boolean = True
      Try
        'Get Program Path
        Dim sUPDPExePath As String = String.Empty
        Dim sKeyRedirectedPort As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Print\Monitors\Redirected Port\Ports\UNIVERSALPDFPRINTER:\Command"
        sUPDPExePath = Utils.RegHlp.GetKeyVal(sKeyRedirectedPort, Nothing)
        ' The registry value is treated as a file path, so its parent directory is where
        ' Universal-PDF-Printer.exe is expected.
        sUPDPExePath = Directory.GetParent(sUPDPExePath).FullName
        sUPDPExePath = Path.Combine(sUPDPExePath, "Universal-PDF-Printer.exe")

        'Copy PS Files to intermediate storage
        Dim targetfile As String

        targetfile = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        targetfile = Path.Combine(targetfile, "Universal-PDF-Printer")
        ' A fixed file name is overwritten on every call (Copy with overwrite True), so concurrent
        ' calls would share it.
        targetfile = Path.Combine(targetfile, "UniversalPdfPrinter.tmp")

        If Utils.IO.File.Copy(documentSource, targetfile, True) = False Then
          Return False
        End If

        'Execute
        Process.Start(
          New System.Diagnostics.ProcessStartInfo() With {
                  .FileName = """" & sUPDPExePath & """",
                  .Arguments = """" & targetfile & """",
                  .CreateNoWindow = True,
                  .UseShellExecute = True,
                  .WindowStyle = ProcessWindowStyle.Hidden})


      Catch ex As Exception
        res = False
      End Try

      Return res

    End Function

#End Region

#Region " Settings "

    ''' <summary>
    ''' Builds the one-row config table that the external printer reads. The empty row is added here
    ''' so WriteSettings can fill Rows(0) directly.
    ''' </summary>
    Private Function CreateConfigTable() As DataTable
      Dim table As New DataTable("Config")
      table.Columns.Add(New DataColumn("Filename", GetType(String)))
      table.Columns.Add(New DataColumn("Printnumber", GetType(String)))
      table.Columns.Add(New DataColumn("Maskfile1", GetType(String)))
      table.Columns.Add(New DataColumn("Maskfile2", GetType(String)))
      table.Columns.Add(New DataColumn("Silent", GetType(Boolean)))

      Dim row As DataRow = table.NewRow()

      table.Rows.Add(row)

      Return table
    End Function

    Private Const CNST_MASK_FILE_PAGE_ONE As String = "MaskFile1"
    Private Const CNST_MASK_FILE_OTHER As String = "MaskFile2"

    ''' <summary>
    ''' Snapshot of the previous config file, taken in StoreSettings and written back in
    ''' RestoreSettings.
    ''' </summary>
    Private _storedSettings As Stream


    Private Function GetSettingsPath() As String

      Return Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, PrinterTempConfig)

    End Function

    ''' <summary>
    ''' Reads the existing config with FileShare.ReadWrite, so another process may still hold it
    ''' open.
    ''' </summary>
    Public Overrides Sub StoreSettings()

      _storedSettings = MELVANIA.IO.File.ReadFile(GetSettingsPath(), FileShare.ReadWrite)

    End Sub


    ''' <summary>
    ''' Replaces the config file with one naming the target PDF path, a new print number and Silent
    ''' = True. The "N" format gives 32 hex digits without hyphens. Every exception, including the
    ''' one thrown inside the Try, ends up wrapped as UniversalPdfPrinterCantWriteConfigFile.
    ''' </summary>
    Public Overrides Sub WriteSettings(printerFile As IPrinterFile)

      Dim settingsPath As String = GetSettingsPath()

      _currentPrintNumber = Guid.NewGuid().ToString("N")

      Dim config As DataTable = CreateConfigTable()
      config.Rows(0)("Printnumber") = _currentPrintNumber
      config.Rows(0)("Filename") = printerFile.WorkingTargetPath
      config.Rows(0)("Silent") = True

      Try
        ' The delete is handed to TryInvoke with 5 and 500 ms. A False result aborts before any
        ' new file is written.
        If Not Core.Invoker.TryInvoke(Function()
                                        File.Delete(settingsPath)
                                        Return True
                                      End Function, 5, System.TimeSpan.FromMilliseconds(500)) Then
          Throw New PrintingException(Convert.Status.Attribute.UniversalPdfPrinterCantWriteConfigFile)
        End If

        config.WriteXml(settingsPath, True)
        ' wait for file creation
        While Not File.Exists(settingsPath)
          System.Threading.Thread.Sleep(1)
          Application.DoEvents()
        End While

      Catch ex As Exception
        Throw New PrintingException(Convert.Status.Attribute.UniversalPdfPrinterCantWriteConfigFile, ex)

      End Try

    End Sub

    ''' <summary>
    ''' The stream is disposed even if writing it back fails. The null-conditional covers the case
    ''' where StoreSettings never ran. The channel is torn down last.
    ''' </summary>
    Public Overrides Sub RestoreSettings(printerFile As IPrinterFile)
      Try
        MELVANIA.IO.File.Write(_storedSettings, GetSettingsPath())
      Finally
        _storedSettings?.Dispose()
      End Try

      ClearChannelService()

    End Sub


#End Region

#Region " Overrides "
    ''' <summary>
    ''' The channel is registered here, before Print starts, so a callback from the printer process
    ''' can already be received.
    ''' </summary>
    Public Overrides Sub PrePrint(printerFile As IPrinterFile)

      MyBase.PrePrint(printerFile)

      _wait4Job = True
      InitializeChannelService()

      RaiseEvent PrintJobStarted(printerFile.WorkingSourcePath)

    End Sub

    Protected Overrides Sub Print(printerFile As IPrinterFile)

      PrintCore(printerFile.WorkingSourcePath, printerFile.WorkingTargetPath)

    End Sub

    ''' <summary>
    ''' Waits until the callback clears _wait4Job, the print numbers match, or 30 s pass, then
    ''' requires the target PDF to exist. If _wait4Job is already False, all checks are skipped.
    ''' </summary>
    Public Overrides Sub PostPrint(printerFile As IPrinterFile)

      If _wait4Job Then
        'Warten auf Abschluss
        Dim starttime As Date = Now

        While (_wait4Job AndAlso Now.Subtract(starttime).TotalMilliseconds < MaxTime4PrintJob)
          System.Threading.Thread.Sleep(1)
          Application.DoEvents()

          ' Any callback clears _wait4Job and ends the loop. The number comparison also exits
          ' right after DoEvents once this job's number has arrived.
          If _lastprintnumber = _currentPrintNumber Then
            'Print file is written
            Exit While
          End If
        End While

        ' Closes the print process gracefully if possible and kills it otherwise, the same pattern
        ' PrintCore uses.
        If _printProcess IsNot Nothing Then
          If Not _printProcess.HasExited Then
            If Not _printProcess.CloseMainWindow() Then
              _printProcess.Kill()
            End If
          End If
        End If

        If Not File.Exists(printerFile.WorkingTargetPath) Then
          Throw New PrintingException(Convert.Status.Attribute.Failed)
        End If
      End If

      MyBase.PostPrint(printerFile)

    End Sub

#End Region

#Region " Communication Service "

    ''' <summary>
    ''' Bridge points the shared singleton service at this instance. Registering an IPC channel
    ''' whose name is already registered raises a RemotingException, so ClearChannelService must run
    ''' between jobs.
    ''' </summary>
    Private Sub InitializeChannelService()

      CommunicationService.Bridge = Me

      _ipcCh = New IpcChannel("UniversalPDFPrinter")
      ChannelServices.RegisterChannel(_ipcCh, False)
      RemotingConfiguration.RegisterWellKnownServiceType(GetType(CommunicationService), "RemoteObj", WellKnownObjectMode.Singleton)

    End Sub

    ''' <summary>
    ''' Safe to call repeatedly thanks to the null check. It is called both from PrintCore's failure
    ''' path and from RestoreSettings.
    ''' </summary>
    Private Sub ClearChannelService()
      If _ipcCh IsNot Nothing Then
        ChannelServices.UnregisterChannel(_ipcCh)
        _ipcCh = Nothing
      End If

      CommunicationService.Bridge = Nothing
    End Sub


    Private _ipcCh As IpcChannel
    Private _printProcess As Process = Nothing

    ''' <summary>
    ''' Invoked by the remoting layer, possibly on a different thread from PostPrint's loop. It
    ''' stores the reported values that loop reads.
    ''' </summary>
    Private Sub PrintJobFinish(Printnumber As String, user As String, pdffile As String)

      _lastpdffile = pdffile
      _lastuser = user
      _lastprintnumber = Printnumber

      _wait4Job = False
      RaiseEvent PrintJobFinished(pdffile)

    End Sub

    ''' <summary>
    ''' MarshalByRefObject lets the printer process call into this process over the channel. Calls
    ''' arriving after Bridge is cleared are ignored.
    ''' </summary>
    Public Class CommunicationService
      Inherits MarshalByRefObject
      Implements IPCUniversalPDFPrinter.ICommunicationService

      Public Shared Bridge As UniversalPdfPrinter

      Public Sub SendPrintJobReady(Printnumber As String, user As String, pdffile As String) Implements IPCUniversalPDFPrinter.ICommunicationService.SendPrintJobReady

        If Bridge IsNot Nothing Then Bridge.PrintJobFinish(Printnumber, user, pdffile)

      End Sub

    End Class

#End Region

  End Class

End Namespace
