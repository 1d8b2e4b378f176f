' Drives the Amyuni PDF virtual printer. It finds the installed driver's name in the registry,
' then lazily creates and initialises the matching late-bound COM object. StoreSettings captures
' the driver's default file name and file-name options. WriteSettings overwrites them with the
' print target and the no-prompt flags. RestoreSettings writes the captured values back and drops
' the COM object, so the next access builds a fresh one. Documents are printed while holding a
' VirtualPrinterQueue wait, and the protected Print override picks a printing routine from the
' source file's extension, turning failures into a PrintingException.
Imports System.IO
Imports System.Text.RegularExpressions
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Convert
Imports MELVANIA.Documents.Convert.Status
Imports MELVANIA.Documents.ModiHlp
Imports MELVANIA.Documents.Printing.Collection
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Utils

Namespace Printing
    Public Class Amyuni
        Inherits FilePrinterBase


#Region "Consts"

#Region "Settings"

        ''' <summary>
        ''' the name of the amyuni virtual printer
        ''' </summary>
        Friend Const PRINTER_NAME As String = "Amyuni PDF Converter"

        ''' <summary>
        ''' The name of the version 300 printer driver.
        ''' </summary>
        Private Const CNST_PRINTER_DRIVER_V300 As String = "Amyuni Document Converter 300"

        ''' <summary>
        ''' the application id of the amyuni DLL
        ''' </summary>
        Private Const CNST_PROGID As String = "CDIntfEx.CDIntfEx.{0}.{1}"

        ''' <summary>
        ''' a regular expression pattern used to get the major and minor version from the name of the printer driver
        ''' </summary>
        Private Const CNST_PRINTER_DRIVER_PATTERN As String = "[a-z\s]+(?<MAJOR>\d)(?<MINOR>\d)"

        ''' <summary>
        ''' These strings must match the named groups in CNST_PRINTER_DRIVER_PATTERN, or the group
        ''' lookups below return empty values that CInt cannot convert.
        ''' </summary>
        Private Const CNST_PRINTER_VERSION_MAJOR As String = "MAJOR"
        Private Const CNST_PRINTER_VERSION_MINOR As String = "MINOR"

        ''' <summary>
        ''' Do NOT ask the user what to do
        ''' </summary>
        Private Const NO_PROMPT As Integer = 1

        ''' <summary>
        ''' don't use the previously used filename as default but a filename we want to be used
        ''' </summary>
        Private Const USE_FILENAME As Integer = 2

#End Region

#Region "Settings"

        Private Const STATIONERY_FILENAME As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Hardware Profiles\Current\Software\{0}\Watermark"

        ''' <summary>
        ''' used for getting the version of the currently installed amyuni driver
        ''' </summary>
        Private Const CNST_REG_DRIVER_VERSION As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Print\Printers\{0}\Printer Driver"

#End Region

#End Region

        ''' <summary>
        ''' Cached, late-bound COM object. It stays Nothing until PrinterDriver succeeds, and
        ''' RestoreSettings sets it back to Nothing.
        ''' </summary>
        Private _printerDriver As Object = Nothing
        ''' <summary>
        ''' use _settingsStored to store success
        ''' </summary>
        ''' <remarks>
        ''' * DefaultFileName 
        ''' * FileNameOptionsEx
        ''' </remarks>
        Private _settingsStored As Boolean

        ''' <summary>
        ''' Values captured by StoreSettings. RestoreSettings writes them back only while
        ''' _settingsStored is True.
        ''' </summary>
        Private _defaultFileName As String = String.Empty
        Private _defaultFileNameOptionsEx As String = String.Empty

        ''' <summary>
        ''' Creates the driver object on first access and caches it. Because every member call on it
        ''' is late-bound, the property returns Object.
        ''' </summary>
        Friend ReadOnly Property PrinterDriver As Object
            Get
                If _printerDriver Is Nothing Then
                    Logger.Log("PrinterDriver initialization started.", LogLevel.Debug, NameOf(Amyuni))

                    Dim version As String = String.Empty

                    ' Builds the registry path of the driver-name value for the queue called
                    ' PRINTER_NAME. The string read from that value is what the regex below
                    ' parses.
                    Dim regDriverVersion As String = String.Format(CNST_REG_DRIVER_VERSION, PRINTER_NAME)
                    Dim driverVersion As String = Nothing

                    version = RegHlp.GetKeyVal(regDriverVersion, driverVersion)
                    Logger.Log($"PrinterDriver version '{version}'.", LogLevel.Debug, NameOf(Amyuni))

                    Dim regexPrinterDriver As New Regex(CNST_PRINTER_DRIVER_PATTERN, RegexOptions.IgnoreCase)
                    Dim matchesPrinterDriver As Match

                    ' The pattern is case-insensitive and not anchored: it takes the first run of
                    ' letters and spaces followed by two digits. For example, "Amyuni Document
                    ' Converter 300" gives MAJOR 3 and MINOR 0.
                    matchesPrinterDriver = regexPrinterDriver.Match(version)

                    ' When nothing matches, _printerDriver stays Nothing and the failure is
                    ' logged. Since the cache is still empty, the next access repeats the registry
                    ' lookup.
                    If matchesPrinterDriver.Success Then

                        Dim major As Integer = CInt(matchesPrinterDriver.Groups.Item(CNST_PRINTER_VERSION_MAJOR).Value)
                        Dim minor As Integer = CInt(matchesPrinterDriver.Groups.Item(CNST_PRINTER_VERSION_MINOR).Value)
                        ' Major 3 uses the ProgID without a version suffix. Any other pair is
                        ' formatted into CNST_PROGID, so major 4 and minor 5 give
                        ' "CDIntfEx.CDIntfEx.4.5".
                        If major = 3 Then
                            _printerDriver = CreateObject("CDIntfEx.CDIntfEx")
                        Else
                            _printerDriver = CreateObject(String.Format(CNST_PROGID, major, minor))
                        End If

                    End If

                    If _printerDriver IsNot Nothing Then
                        ' DriverInit binds the new object to the printer named PRINTER_NAME. This
                        ' happens before the object is cached for callers that set its properties.
                        _printerDriver.DriverInit(PRINTER_NAME)
                        Logger.Log("PrinterDriver initialization succeeded.", LogLevel.Debug, NameOf(Amyuni))

                    Else
                        Logger.Log("PrinterDriver initialization  failed.", LogLevel.Debug, NameOf(Amyuni))
                    End If
                End If

                Return _printerDriver
            End Get
        End Property

        ''' <summary>
        ''' Each access goes through PrinterDriver, so the driver is recreated here if
        ''' RestoreSettings cleared it.
        ''' </summary>
        Public Overrides Sub WriteSettings(ByVal printerFile As IPrinterFile)
            ' Set the filename in the virtual printer's status
            PrinterDriver.DefaultFileName = printerFile.WorkingTargetPath
            Logger.Log($"Print item destination set to '{printerFile.WorkingTargetPath}'", LogLevel.Debug, NameOf(Amyuni))

            ' The flags combine bitwise: 1 Or 2 gives 3, so the driver neither prompts nor reuses
            ' its previous file name.
            PrinterDriver.FileNameOptionsEx = NO_PROMPT Or USE_FILENAME
        End Sub

        ''' <summary>
        ''' Reads the private field directly because the property check above has already created
        ''' the driver. On an exception, _settingsStored stays False, so RestoreSettings will not
        ''' write back values that were never captured.
        ''' </summary>
        Public Overrides Sub StoreSettings()
            If PrinterDriver IsNot Nothing Then
                Try
                    Logger.Log("StoreInitSettings started.", LogLevel.Debug, NameOf(Amyuni))

                    _defaultFileName = _printerDriver.DefaultFileName
                    _defaultFileNameOptionsEx = _printerDriver.FileNameOptionsEx

                    _settingsStored = True

                    Logger.Log("StoreInitSettings succeeded.", LogLevel.Debug, NameOf(Amyuni))

                Catch excpt As Exception
                    Logger.Log(excpt)

                    Logger.Log("StoreInitSettings failed.", excpt, LogLevel.Debug, NameOf(Amyuni))

                End Try
            End If
        End Sub

        Public Overrides Sub RestoreSettings(ByVal printerFile As IPrinterFile)
            If PrinterDriver IsNot Nothing Then
                Try : Logger.Log("RestoreSettings started.", LogLevel.Debug, NameOf(Amyuni))

                    ' If StoreSettings did not complete, the driver's current values are left in
                    ' place.
                    If _settingsStored Then
                        PrinterDriver.DefaultFileName = _defaultFileName
                        PrinterDriver.FileNameOptionsEx = _defaultFileNameOptionsEx
                    End If

                    Logger.Log("RestoreSettings succeeded.", LogLevel.Debug, NameOf(Amyuni))

                Catch excpt As Exception
                    Logger.Log("RestoreSettings failed.", excpt)
                Finally
                    ' Runs whatever the outcome. Clearing both fields forces the next
                    ' PrinterDriver access to reread the registry and create a new COM object, and
                    ' a later restore needs a new StoreSettings first.
                    _settingsStored = False
                    _printerDriver = Nothing
                End Try
            End If
        End Sub

        Friend Overloads Sub Print(ByVal items As Collection.DocumentCollection, ByVal saveOptions As ISaveOptions)
            Logger.Log($"Printing item collection.", LogLevel.Debug, NameOf(Amyuni))

            Using printerQueue As New VirtualPrinterQueue(Converting.Converter.Amyuni)
                Logger.Log($"VirtualPrinterQueue '{printerQueue.Name}' started.", LogLevel.Debug, NameOf(Amyuni))

                If printerQueue.WaitOne Then
                    Logger.Log($"VirtualPrinterQueue '{printerQueue.Name}' succeeded.", LogLevel.Debug, NameOf(Amyuni))

                    ' Only items whose status is still None are printed. ToList evaluates the
                    ' filter before the loop, so status changes made by the inner Print calls do
                    ' not affect the enumeration.
                    For Each item In (From d In items.Items
                                      Where d.Status = Attribute.None).ToList
                        ' The single-item overload acquires its own VirtualPrinterQueue while this
                        ' outer one is still held.
                        Me.Print(item, saveOptions)
                    Next item

                Else
                    Logger.Log($"Waiting for VirtualPrinterQueue '{printerQueue.Name}' failed.", LogLevel.Debug, NameOf(Amyuni))

                End If
            End Using

            Logger.Log(New LogEntry("Print item collection finished.", "VirtualPrinterQueue released!", LogLevel.Debug, New LogCaller(NameOf(Amyuni))))

        End Sub

        Friend Overloads Sub Print(ByVal item As Collection.Document, ByVal saveOptions As ISaveOptions)
            Logger.Log($"Print item start.", LogLevel.Debug, NameOf(Amyuni))

            Using printerQueue As New VirtualPrinterQueue(Converting.Converter.Amyuni)
                Logger.Log($"VirtualPrinterQueue '{printerQueue.Name}' start.", LogLevel.Debug, NameOf(Amyuni))

                If printerQueue.WaitOne Then
                    Logger.Log($"VirtualPrinterQueue '{printerQueue.Name}' succeeded.", LogLevel.Debug, NameOf(Amyuni))

                    ' If PrintFile throws, the exception leaves the Using block after the queue is
                    ' disposed, and the item is not marked Ok.
                    Me.PrintFile(item.Source, item.Destination, saveOptions, Converting.Converter.Amyuni)

                    ' The item is marked Ok only after a successful PrintFile. When the wait
                    ' fails, the item's status is left unchanged.
                    item.Modify(Attribute.Ok)

                Else
                    Logger.Log($"VirtualPrinterQueue '{printerQueue.Name}' failed.", LogLevel.Debug, NameOf(Amyuni))

                End If
            End Using

            Logger.Log(New LogEntry("Print item finished.", "VirtualPrinterQueue released!", LogLevel.Debug, New LogCaller(NameOf(Amyuni))))

        End Sub

        Protected Overrides Sub Print(ByVal printerFile As IPrinterFile)
            Dim extension As String = String.Empty
            extension = Path.GetExtension(printerFile.WorkingSourcePath).ToLowerInvariant

            ' Select Case True takes the first case whose condition is True, so order matters. An
            ' extension found in an earlier Supported set never reaches a later branch, such as
            ' the .tif and .tiff case. The extension was lowercased above, so ".DOCX" and ".docx"
            ' take the same branch.
            Select Case True

                Case Supported.Text.Contains(extension)
                    Dim pntr As New MELVANIA.Documents.Printing.Printer
                    Dim pringingSucceeded As Boolean

                    pringingSucceeded = pntr.PrintWordFile(printerFile.WorkingSourcePath, PRINTER_NAME, True)

                    If Not pringingSucceeded Then
                        Throw New PrintingException(Attribute.Failed)
                    End If

                Case extension = ".xml"
                    Dim pntr As New MELVANIA.Documents.Printing.Printer
                    Dim pringingSucceeded As Boolean

                    pringingSucceeded = pntr.PrintPlainFile(printerFile.WorkingSourcePath)

                    If Not pringingSucceeded Then
                        Throw New PrintingException(Attribute.Failed)
                    End If

                Case Supported.Cells.Contains(extension)
                    Dim pntr As New MELVANIA.Documents.Printing.Printer
                    Dim pringingSucceeded As Boolean
                    pringingSucceeded = pntr.PrintExcelFile(printerFile.WorkingSourcePath, False)

                    If Not pringingSucceeded Then
                        Throw New PrintingException(Attribute.Failed)
                    End If

                Case Supported.Email.Contains(extension)
                    Dim pntr As New MELVANIA.Documents.Printing.Printer
                    Dim printingSucceeded As Boolean

                    printingSucceeded = pntr.PrintMailFile(printerFile.WorkingSourcePath)

                    If Not printingSucceeded Then
                        Throw New PrintingException(Attribute.Failed)
                    End If

                Case Supported.Web.Contains(extension)
                    Dim pntr As New MELVANIA.Documents.Printing.Printer
                    Dim printingSucceeded As Boolean

                    printingSucceeded = pntr.PrintWebFile(printerFile.WorkingSourcePath, printerFile.WorkingTargetPath)

                    If Not printingSucceeded Then
                        Throw New PrintingException(Attribute.Failed)
                    End If

                Case Supported.Imaging.Contains(extension)
                    Dim pntr As New MELVANIA.Documents.Printing.Printer
                    Dim pringingSucceeded As Boolean

                    pringingSucceeded = pntr.PrintImageFile(printerFile.WorkingSourcePath, PRINTER_NAME)

                    If Not pringingSucceeded Then
                        Throw New PrintingException(Attribute.Failed)
                    End If

                ' TIFF files that reach this branch use PrintOtherFile with the Amyuni printer
                ' name. A failure is reported as a missing file association, carrying the path and
                ' extension.
                Case New String() {".tif", ".tiff"}.Contains(extension)
                    Dim pntr As New MELVANIA.Documents.Printing.Printer
                    Dim printingSucceeded As Boolean
                    printingSucceeded = pntr.PrintOtherFile(printerFile.WorkingSourcePath, PRINTER_NAME)

                    If Not printingSucceeded Then
                        Throw New PrintingException(Attribute.PrinterNoFileAssociation, printerFile.WorkingSourcePath, Environment.NewLine, extension)
                    End If

                Case Supported.Modi.Contains(extension)

                    Dim _printer As DocumentImaging
                    Dim _printingStatus As ModiHlp.Status.Attribute

                    _printer = New DocumentImaging
                    Try
                        _printer.Documents.Append(printerFile.WorkingSourcePath)
                        ' Single throws unless the document collection holds exactly one item,
                        ' which Append is expected to leave after adding this one path.
                        _printingStatus = _printer.Documents.Items.Single.Print()

                        ' Only these three statuses throw. Any other status returned by Print is
                        ' treated as success.
                        Select Case _printingStatus
                            Case ModiHlp.Status.Attribute.Failed
                                Throw New PrintingException(Attribute.Failed)

                            Case ModiHlp.Status.Attribute.Incomplete
                                Throw New PrintingException(Attribute.Incomplete)

                            Case ModiHlp.Status.Attribute.ModiNotInstalled
                                Throw New PrintingException(Attribute.ModiNotInstalled)

                        End Select
                    Finally
                        ' Runs whether or not an exception was thrown above.
                        _printer.Clear()
                    End Try

                Case Else
                    Dim pntr As New MELVANIA.Documents.Printing.Printer
                    Dim printingSucceeded As Boolean
                    ' Unlike the TIFF branch, no printer name is passed here.
                    printingSucceeded = pntr.PrintOtherFile(printerFile.WorkingSourcePath, Nothing)

                    If Not printingSucceeded Then
                        Throw New PrintingException(Attribute.PrinterNoFileAssociation, printerFile.WorkingSourcePath, Environment.NewLine, extension)
                    End If
            End Select

        End Sub

    End Class
End Namespace
