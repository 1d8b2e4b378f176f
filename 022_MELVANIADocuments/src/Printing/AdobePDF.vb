' Prints documents to the Adobe PDF virtual printer, choosing an Office, shell, web, image, mail
' or MODI route by file extension. A shared constructor reads the current user's Acrobat Distiller
' registry key once and picks a supported version object, which later supplies the settings and
' registry paths. WriteSettings points Distiller's output folder at the target's folder and keeps
' backups in instance fields that RestoreSettings writes back, so both must run on the same
' instance. PrePrint copies the source and empties the copy's folder. ValidateConvert accepts a
' run only when the target's folder holds exactly one PDF, and then points the working target path
' at that file.
Imports System.IO
Imports MELVANIA.Documents.Convert
Imports MELVANIA.Documents.Converting
Imports MELVANIA.Documents.Utils
Imports MELVANIA.Documents.Utils.MicrosoftOffice
Imports Microsoft.Win32
Imports System.Threading
Imports MELVANIA.Diagnostics.Logging.ExceptionExtensions

Namespace Printing
Public Class AdobePDF
    Inherits FilePrinterBase

#Region "Fields"
    Private Const DistillerRegistryRoot As String = "Software\Adobe\Acrobat Distiller\"
    Friend Const PRINTER_NAME As String = "Adobe PDF"
    ''' <summary>
    ''' Backup of the Distiller output key taken in WriteSettings: Item1 holds the original "2"
    ''' folder value and Item2 holds the original default value as a string. Nothing means no backup
    ''' was taken, and RestoreSettings then deletes the whole key.
    ''' </summary>
    Private _adobeOutputFolder As Tuple(Of Object, String) = Nothing
    ''' <summary>
    ''' Distiller settings captured before WriteSettings changes them. It is Nothing when no change
    ''' was needed, and RestoreSettings writes it back only when it is set.
    ''' </summary>
    Private _adobePrintSettingsBackup() As Byte = Nothing
    ''' <summary>
    ''' Set by WriteSettings once anything has been changed. RestoreSettings clears it only when its
    ''' restore succeeds, so a failed restore is tried again on the next call.
    ''' </summary>
    Private _resetDistillerRequired As Boolean = False

    ''' <summary>
    ''' Assigned once by the shared constructor. It stays Nothing when no listed version is found.
    ''' WriteSettings and RestoreSettings dereference it without a check, so they need IsInstalled
    ''' to be true.
    ''' </summary>
    <TALDENOThreadSafe("jdo")> Private Shared _acrobatPdfVersion As AdobePdfVersion
#End Region

#Region "Constructor"
    Shared Sub New()
        'Define PDFXAdobeVersion object list to check if they exist or not
        Dim pdfVersions As New ObjectModel.ReadOnlyCollection(Of AdobePdfVersion)(
            {
                New AdobePdfVersion2017(),
                New AdobePdfVersion10(),
                New AdobePdfVersion9()
            })

        'Check key subkeys of Acrobat Distiller for supported version
        Using distillerKey As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(DistillerRegistryRoot)
            If distillerKey IsNot Nothing AndAlso distillerKey.SubKeyCount > 0 Then
                'Now - check if SubKey is listed as available version
                Dim subKeys As String() = distillerKey.GetSubKeyNames()
                ' FirstOrDefault follows the list order 2017, 10, 9. If both the 2017 and the 9
                ' registry names exist, the 2017 object wins. If no name matches, the field stays
                ' Nothing.
                _acrobatPdfVersion = pdfVersions.FirstOrDefault(Function(version) subKeys.Contains(version.DistillerRegistryName, StringComparer.OrdinalIgnoreCase))
            End If
        End Using
    End Sub
#End Region

#Region "Public Properties"
    Public ReadOnly Property IsAcrobatInstalled() As Boolean
        Get
            Return AcrobatVersion <> 0
        End Get
    End Property

    Public Shared ReadOnly Property AcrobatVersion() As AdobeVersion
        Get
            Return If(_acrobatPdfVersion IsNot Nothing, _acrobatPdfVersion.Version, AdobeVersion.NotSupported)
        End Get
    End Property

    Public Shared ReadOnly Property IsInstalled() As Boolean
        Get
            Return _acrobatPdfVersion IsNot Nothing
        End Get
    End Property
#End Region

#Region "Public Methods"

    Public Overloads Sub Print(ByVal items As Collection.DocumentCollection, ByVal saveOptions As Saving.ISaveOptions)

        Using queue As New VirtualPrinterQueue(Converting.Converter.AdobePDF)
            If queue.WaitOne Then
                ' ToList takes a snapshot of the query first, because printing calls item.Modify
                ' and changes the Status that the Where clause filters on. Only items whose status
                ' is None are printed.
                For Each item In (From filteredItem In items.Items Where filteredItem.Status = Status.Attribute.None).ToList()
                    Print(item, saveOptions)
                Next
            End If
        End Using

    End Sub

    ''' <summary>
    ''' When WaitOne is false, nothing is printed and the item's status is left unchanged.
    ''' </summary>
    Public Overloads Sub Print(ByVal item As Collection.Document, ByVal saveOptions As Saving.ISaveOptions)

        Using queue As New VirtualPrinterQueue(Converting.Converter.AdobePDF)
            If queue.WaitOne Then
                Me.PrintFile(item.Source, item.Destination, saveOptions, Converting.Converter.AdobePDF)
                ' The item is marked Ok only when PrintFile returns without throwing. Any
                ' exception leaves the status untouched and propagates.
                item.Modify(Status.Attribute.Ok)
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Either returns True or throws, so callers never see False. The check polls up to ten times,
    ''' 500 ms apart, which waits about 5 seconds in the worst case.
    ''' </summary>
    Private Function ValidateConvert(ByVal printerFile As IPrinterFile) As Boolean

        'if the current target file(*.pdf) is in the expected PDFOutputFolder or sub dirs of it
        'and is the only file in the directories root
        'then update the working target path of the printer file
        'in order to mirror the real current path of the target file
        Dim isValid As Boolean = False
        Dim retryCount As Integer = 0
        Const maxRetries As Integer = 10
        Do
            Dim targetFiles = GetWorkingDirectoryPdfFiles(printerFile)

            ' Exactly one PDF is required. Zero means Distiller has not finished writing, and two
            ' or more makes the output ambiguous; both cases retry.
            If targetFiles.Count = 1 Then
                If Not String.Equals(targetFiles.ElementAtOrDefault(0), printerFile.WorkingTargetPath, StringComparison.OrdinalIgnoreCase) Then
                    printerFile.WorkingTargetPath = targetFiles.ElementAtOrDefault(0)
                End If
                ' Setting the counter to its limit ends the Do loop on success without an Exit
                ' statement.
                retryCount = maxRetries
                isValid = True
            Else
                retryCount += 1 'raise the fail counter
                Thread.Sleep(500)
            End If
        Loop Until retryCount = maxRetries

        If Not isValid Then
            Throw New PrintingException(Status.Attribute.Failed)
        End If

        Return isValid

    End Function

    Private Function GetWorkingDirectoryPdfFiles(printerFile As IPrinterFile) As IEnumerable(Of String)
        ' Only the top level of the target's parent folder is searched; GetFiles without a
        ' SearchOption does not enter subfolders.
        Dim info As DirectoryInfo = Directory.GetParent(printerFile.WorkingTargetPath)
        Return Directory.GetFiles(info.FullName, "*.pdf").ToArray()
    End Function

    Private Sub PrintMailFile(printerFile As IPrinterFile)

        Dim printer As New Printer
        ' Mail output gets the same single-PDF check as the other routes. A failed print or a
        ' failed check both end as a Failed status.
        If printer.PrintMailFile(printerFile.WorkingSourcePath) Then
            If Not ValidateConvert(printerFile) Then
                Throw New PrintingException(Status.Attribute.Failed)
            End If
        Else
            Throw New PrintingException(Status.Attribute.Failed)
        End If

    End Sub

    Public Overrides Function CreatePrinterFile(sourcePath As String, targetPath As String,
        saveOptions As Documents.Saving.ISaveOptions) As IPrinterFile
        Return New AdobePdfPrinterFile(sourcePath, targetPath, saveOptions)
    End Function

#End Region

#Region "Private Methods"

    Private Sub ClearWorkingDirectory()
    End Sub

    Public Overrides Sub PrePrint(printerFile As IPrinterFile)
        MyBase.PrePrint(printerFile)

        ' The copy overwrites any earlier working copy. A failed copy stops the print before any
        ' cleanup takes place.
        If Not MELVANIA.Documents.Utils.IO.File.Copy(printerFile.OriginalSourcePath, printerFile.WorkingSourcePath, True) Then
            Throw New PrintingException(Status.Attribute.AdobePDFCanNotCopyToTemp)
        End If

        Dim tempFileInfo As New FileInfo(printerFile.WorkingSourcePath)
        Dim directoryInfo As DirectoryInfo = tempFileInfo.Directory
        ' Old PDFs and subfolders are removed from the working copy's folder, so that a PDF found
        ' there afterwards comes from this run.
        For Each fileInfo As FileInfo In directoryInfo.GetFiles("*.pdf").ToArray()
            fileInfo.Delete()
        Next

        For Each directoryInfoToDelete As DirectoryInfo In directoryInfo.EnumerateDirectories()
            directoryInfoToDelete.Delete(True)
        Next
    End Sub

    Protected Overrides Sub Print(ByVal printerFile As IPrinterFile)

        ' Apart from the Word and mail branches, every branch reports its outcome, success
        ' included, by throwing a PrintingException that carries the status. So those branches
        ' never return normally.
        Using queue As New VirtualPrinterQueue(Converting.Converter.AdobePDF)
            If queue.WaitOne Then

                Dim printer As New Printer
                ' The extension is lowercased, so ".TXT" becomes ".txt" before the list lookups.
                Dim extension As String = Path.GetExtension(printerFile.WorkingSourcePath).ToLowerInvariant
                ' Select Case True runs the first case whose expression is True, so an extension
                ' found in two lists goes to the earlier branch.
                Select Case True
                    Case Supported.Text.Contains(extension),
                         {".xml"}.Contains(extension)

                        Try
                            If Not WordDocument.Open(printerFile.WorkingSourcePath) Then
                                Throw New PrintingException(Status.Attribute.ErrorCantOpenWordDocument)
                            End If
                            If Not WordDocument.PrintOut() Then
                                Throw New PrintingException(Status.Attribute.Failed)
                            End If
                        Catch ex As PrintingException
                            Throw
                        Catch ex As Exception
                            Throw New PrintingException(Status.Attribute.UnhandledException)
                        Finally
                            WordDocument.Close(False)
                        End Try

                    Case Supported.Cells.Contains(extension)
                        Try
                            ExcelDocument.StartNew()
                            ExcelDocument.Open(printerFile.WorkingSourcePath)
                            ' After a successful Excel print, the output is checked with
                            ' ValidateConvert before Ok is thrown. Excel is quit in the Finally
                            ' block even when the check throws.
                            Select Case ExcelDocument.PrintOut()
                                Case True
                                    ValidateConvert(printerFile)
                                    Throw New PrintingException(Status.Attribute.Ok)
                                Case Else
                                    Throw New PrintingException(Status.Attribute.Failed)
                            End Select
                        Catch ex As PrintingException
                            Throw
                        Catch ex As Exception
                            Throw New PrintingException(Status.Attribute.UnhandledException)
                        Finally
                            ExcelDocument.Quit()
                        End Try

                    ' Only the first four entries of the web list take this route. The target's
                    ' folder is passed as the output location.
                    Case Supported.Web.ToList.GetRange(0, 4).Contains(extension)
                        If printer.PrintWebFile(printerFile.WorkingSourcePath, Directory.GetParent(printerFile.WorkingTargetPath).FullName) Then
                            Throw New PrintingException(Status.Attribute.Ok)
                        Else
                            Throw New PrintingException(Status.Attribute.Failed)
                        End If

                    Case {".eml"}.Contains(extension)
                        PrintMailFile(printerFile)

                    Case Supported.Imaging.Contains(extension)
                        ' Image files go to the Adobe PDF printer by name, while the generic
                        ' branch below passes Nothing as the printer.
                        If printer.PrintImageFile(printerFile.WorkingSourcePath, PRINTER_NAME) Then
                            Throw New PrintingException(Status.Attribute.Ok)
                        Else
                            Throw New PrintingException(Status.Attribute.Failed)
                        End If

                    Case {".tif", ".tiff"}.Contains(extension)
                        If printer.PrintOtherFile(printerFile.WorkingSourcePath, PRINTER_NAME) Then
                            Throw New PrintingException(If(ValidateConvert(printerFile), Status.Attribute.Ok, Status.Attribute.CoverTargetNotValid))
                        Else
                            Throw New PrintingException(Status.Attribute.ErrorFileNotSupported, printerFile.WorkingSourcePath, PRINTER_NAME)
                        End If

                    Case Supported.Modi.Contains(extension)
                        Dim scan As New ModiHlp.DocumentImaging
                        scan.Documents.Append(printerFile.WorkingSourcePath)
                        ' Single expects the one document just appended. Each known MODI status is
                        ' mapped to its matching printing status, and any other result becomes
                        ' Failed.
                        Select Case scan.Documents.Items.Single.Print()
                            Case ModiHlp.Status.Attribute.Incomplete
                                Throw New PrintingException(Status.Attribute.Incomplete)
                            Case ModiHlp.Status.Attribute.Ok
                                Throw New PrintingException(Status.Attribute.Ok)
                            Case ModiHlp.Status.Attribute.ModiNotInstalled
                                Throw New PrintingException(Status.Attribute.ModiNotInstalled)
                            Case Else
                                Throw New PrintingException(Status.Attribute.Failed)
                        End Select

                    Case Else
                        ' The generic shell print is tried first. ".msg" files go to the mail
                        ' route only when that shell print fails. Any other extension that fails
                        ' is reported with its path and extension.
                        If printer.PrintOtherFile(printerFile.WorkingSourcePath, Nothing) Then
                            Throw New PrintingException(If(ValidateConvert(printerFile), Status.Attribute.Ok, Status.Attribute.CoverTargetNotValid))
                        ElseIf extension = ".msg" Then
                            PrintMailFile(printerFile)
                        Else
                            Throw New PrintingException(Status.Attribute.PrinterNoFileAssociation, printerFile.WorkingSourcePath, Environment.NewLine, extension)
                        End If
                End Select
            End If
        End Using

    End Sub

    Public Overrides Sub PostPrint(printerFile As IPrinterFile)

        ' This runs first because it may point WorkingTargetPath at the PDF Distiller actually
        ' produced. The wait below then watches that file.
        ValidateConvert(printerFile)

        'wait a maximum of 30 seconds for the target file to exist
        For i As Integer = 0 To 120
            If Not File.Exists(printerFile.WorkingTargetPath) Then
                Thread.Sleep(250)
            Else
                Exit For
            End If
        Next

        ' The match is case-insensitive here, while Print lowercases the extension. Six passes of
        ' DoEvents plus 20 ms give about 120 ms for pending window messages.
        If Supported.Text.Contains(Path.GetExtension(printerFile.WorkingSourcePath), StringComparer.OrdinalIgnoreCase) Then
            'print text files to pdf and save overwrite prompt
            'defer the current thread briefly to let the message box show
            For i As Integer = 0 To 5
                Application.DoEvents()
                Thread.Sleep(20)
            Next
        End If

        MyBase.PostPrint(printerFile)

    End Sub

    Public Overrides Sub StoreSettings()
        'nothing to do here
    End Sub

    Public Overrides Sub WriteSettings(printerFile As IPrinterFile)
        Try
            'define PDFSettings
            'Adobe PDF Settings
            Using pdfSettings As AdobePdfSettings = AdobePDF._acrobatPdfVersion.GetSettings()

                'Store actual(user-)settings, if required
                If pdfSettings.UpdateSettingsRequired() Then
                    'Store actual(user-)settings, if required. If always fails - use default values
                    _adobePrintSettingsBackup = If(AdobePdfSettings.GetSettings(), pdfSettings.GetDefaultSettings())

                    pdfSettings.UpdateSettings()
                    pdfSettings.Save()

                    'If System Key is not set - reset of settings required in any case
                    If Not _resetDistillerRequired Then
                        _resetDistillerRequired = True
                    End If
                Else
                    'just unset backup settings for validation
                    _adobePrintSettingsBackup = Nothing
                End If

                Dim distillerOutputKey As RegistryKey = Nothing
                Try
                    'Check if the PDFOutputFolder key is enabled.
                    distillerOutputKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(_acrobatPdfVersion.DistillerPDFOutputPath(), True)

                    'If Subfolder for PDF is disabled - create specific registry key
                    If distillerOutputKey Is Nothing Then
                        ' When the key is missing, it is created with the default value 0. The
                        ' backup below then records that 0, so RestoreSettings writes 0 back
                        ' rather than deleting the key.
                        distillerOutputKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(_acrobatPdfVersion.DistillerPDFOutputPath(), True)
                        distillerOutputKey.SetValue(String.Empty, "0", RegistryValueKind.DWord)
                    End If

                    If distillerOutputKey IsNot Nothing Then

                        Dim actualOutputType As Object = distillerOutputKey.GetValue(String.Empty)
                        ' A missing "2" value reads as an empty string. CStr of a missing default
                        ' value gives Nothing. RestoreSettings treats both empty cases by deleting
                        ' the value.
                        Dim actualOutputFolder As Object = distillerOutputKey.GetValue("2", String.Empty)

                        'Settings backup
                        _adobeOutputFolder = New Tuple(Of Object, String)(actualOutputFolder, CStr(actualOutputType))

                        'Set Subfolder value
                        distillerOutputKey.SetValue(String.Empty, 2, RegistryValueKind.DWord)

                        'Set SubFolder Name
                        distillerOutputKey.SetValue("2", Directory.GetParent(printerFile.WorkingTargetPath).FullName, RegistryValueKind.String)

                        'If System Key is not set - reset of settings required in any case
                        If Not _resetDistillerRequired Then
                            _resetDistillerRequired = True
                        End If
                    End If
                Finally
                    If distillerOutputKey IsNot Nothing Then
                        distillerOutputKey.Close()
                    End If
                End Try

            End Using


        Catch ex As Exception
            ' Every failure while reading or writing the settings or the registry is reported as
            ' the single AdobePDFErrorSetDistiller status.
            Throw New PrintingException(Status.Attribute.AdobePDFErrorSetDistiller)

        Finally
            ' The short sleep and DoEvents give pending window messages a chance to run, whether
            ' or not the settings write succeeded.
            Thread.Sleep(1)
            Application.DoEvents()
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing unless WriteSettings changed something. The three restore steps sit in separate
    ''' Try blocks, so a failure in one does not skip the others.
    ''' </summary>
    Public Overrides Sub RestoreSettings(printerFile As IPrinterFile)

        If _resetDistillerRequired Then
            Dim errors As ICollection(Of Exception) = New List(Of Exception)(3) 'avoid resizing

            'Restore standard settings
            Dim hasErrors As Boolean

            'If settings are not overwritten because of the attribut 'ALL' for pages, revert changed subfolder settings
            Try
                Dim distillerKey As String = _acrobatPdfVersion.DistillerPDFOutputPath()
                If _adobeOutputFolder Is Nothing Then
                    ' With no backup, the whole output key is deleted. If the key is already gone,
                    ' DeleteSubKey throws, and that error is recorded like any other restore
                    ' failure.
                    Microsoft.Win32.Registry.CurrentUser.DeleteSubKey(_acrobatPdfVersion.DistillerPDFOutputPath())
                Else
                    Using distillerOutputKey As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(distillerKey, True)
                        If distillerOutputKey IsNot Nothing Then
                            If String.IsNullOrEmpty(_adobeOutputFolder.Item2) Then
                                distillerOutputKey.DeleteValue(String.Empty, False)
                            Else
                                distillerOutputKey.SetValue(String.Empty, _adobeOutputFolder.Item2, RegistryValueKind.DWord)
                            End If
                            If String.IsNullOrWhiteSpace(CStr(_adobeOutputFolder.Item1)) Then
                                distillerOutputKey.DeleteValue("2", False)
                            Else
                                distillerOutputKey.SetValue("2", _adobeOutputFolder.Item1)
                            End If
                        End If
                    End Using
                End If
            Catch ex As Exception
                errors.Add(New PrintingException(Status.Attribute.AdobePDFErrorResetDistillerButOk, ex))
            End Try

            Try
                If _adobePrintSettingsBackup IsNot Nothing Then
                    AdobePdfSettings.Save(_adobePrintSettingsBackup)
                End If
            Catch ex As Exception
                errors.Add(New PrintingException(Status.Attribute.AdobePDFErrorResetDistillerButOk, ex))

            End Try

            ' Only the first two steps decide hasErrors. A failure in the job-control cleanup
            ' below is added to the errors only when they already exist; otherwise it is just
            ' logged.
            hasErrors = errors.Count <> 0

            ' This path is fixed and does not depend on the version, unlike the output path used
            ' above.
            Const printerJobControlKey As String = "SOFTWARE\Adobe\Acrobat Distiller\PrinterJobControl"

            Try
                Using jobControlKey As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(printerJobControlKey, True)
                    If jobControlKey IsNot Nothing Then
                        Dim targetPath As String = printerFile.WorkingTargetPath
                        Dim actualPrinterJobValueNames = jobControlKey.GetValueNames()

                        'maybe there is still the value which is set on file conversion
                        Dim valueName As String = actualPrinterJobValueNames?.FirstOrDefault(Function(value) String.Equals(value, targetPath, StringComparison.OrdinalIgnoreCase))

                        'If there is a value with default name - query the value, if its value is equal to targetPath - remove value
                        If String.IsNullOrEmpty(valueName) Then
                            If actualPrinterJobValueNames?.Contains("-1") Then
                                Dim defaultValueData As String = CStr(jobControlKey.GetValue("-1"))
                                If StringComparer.OrdinalIgnoreCase.Equals(targetPath, defaultValueData) Then
                                    jobControlKey.DeleteValue("-1")
                                End If
                            End If
                        End If

                        If Not String.IsNullOrEmpty(valueName) Then
                            jobControlKey.DeleteValue(valueName)
                        End If
                    End If
                End Using

            Catch ex As Exception
                If hasErrors Then
                    errors.Add(ex)
                Else
                    ex.Log()
                End If
            End Try

            ' Leaving the flag set after a failure makes the next RestoreSettings call try the
            ' restore again. The collected errors are then raised together in a single
            ' AggregateException.
            _resetDistillerRequired = hasErrors
            If hasErrors Then
                Throw New AggregateException(My.Resources.strDocumentsPrintingPrintingExceptionMessage, errors)
            End If
        End If
    End Sub


#End Region

End Class
End Namespace
