' Maps converters to printer device names and answers whether a printer is installed (through
' PrinterSettings.InstalledPrinters) and online (through a registry value). It reads the default
' printer through PrintDocument and changes it through the native winspool SetDefaultPrinter call.
' It also keeps a registry-backed default converter, which is written back when it cannot be
' resolved. Instance methods print particular kinds of file through a Word helper, late-bound
' spreadsheet automation, PrintDocument drawing, a web browser helper, a mail message, a plain
' text printer, or shell print verbs. These print methods catch exceptions inside their bodies and
' report failure as False instead of throwing.
Imports System.Collections
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Collections.ObjectModel
Imports MELVANIA.Documents.Mapping
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Utils.MicrosoftOffice

Namespace Printing

    Public Class Printer

#Region "Variables"

        ''' <summary>
        ''' Full registry path of the value that stores the printer device name behind
        ''' DefaultTelteRiaConverter.
        ''' </summary>
        Friend Const TELTERIA_PRINTERNAME = "HKEY_CURRENT_USER\Software\TALDENO\TelteRia\PDFConverter\PDFDeviceName"

        <System.Runtime.InteropServices.DllImport("winspool.drv",
                            CharSet:=System.Runtime.InteropServices.CharSet.Auto,
                            SetLastError:=True)>
        Friend Shared Overloads Function SetDefaultPrinter(ByVal Name As String) As Boolean
        End Function

        ''' <summary>
        ''' Registry value holding the online status of a printer
        ''' </summary>
        Private Const PRINTER_STATUS = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Hardware Profiles\Current\System\CurrentControlSet\Control\Print\Printers\{0}\PrinterOnLine"

#End Region

#Region "Constructors"

        ''' <summary>
        ''' The Friend constructor limits instance creation, and so the print methods below, to this
        ''' assembly.
        ''' </summary>
        Friend Sub New()
        End Sub

#End Region

        ''' <summary>
        ''' Dictionary of converters and printer devices 
        ''' </summary>
        <Utils.TALDENOThreadSafe("msc")>
        Private Shared _supportedPrinter As ReadOnlyDictionary(Of Documents.Converting.Converter, String) = New ReadOnlyDictionary(Of Converting.Converter, String)(New Generic.Dictionary(Of Converting.Converter, String) From {
                                                                                                                                                {Converting.Converter.Aspose, Converting.Converter.Aspose.ToString()},
                                                                                                                                                {Converting.Converter.PDF995, "PDF995"},
                                                                                                                                                {Converting.Converter.Amyuni, "Amyuni PDF Converter"},
                                                                                                                                                {Converting.Converter.UniversalPdfPrinter, "UNIVERSAL PDF PRINTER"},
                                                                                                                                                {Converting.Converter.AdobePDF, "Adobe PDF"}
                                                                                                                                        })


        ''' <summary>
        ''' Dictionary of converters and printer devices 
        ''' </summary>
        Public Shared ReadOnly Property SupportedPrinter As ReadOnlyDictionary(Of Converting.Converter, String)
            Get
                ' The same shared instance is returned on every call.
                Return _supportedPrinter
            End Get
        End Property


        ''' <summary>
        ''' The indexer throws KeyNotFoundException for a converter that is not in the map. For the
        ''' others, the loop returns the installed name's own casing; for example, a mapped "Adobe
        ''' PDF" with an installed "ADOBE PDF" returns "ADOBE PDF". With no match, the mapped name
        ''' is returned as is.
        ''' </summary>
        Public Shared Function GetPrinterName(ByVal converter As Converting.Converter) As String

            'for Aspose Converter return
            If converter = Converting.Converter.Aspose Then Return SupportedPrinter(Converting.Converter.Aspose)

            'else
            Dim printerClass As String = SupportedPrinter(converter)

            'return real installed printer name
            For Each name As String In PrinterSettings.InstalledPrinters
                If String.Equals(name, printerClass, StringComparison.OrdinalIgnoreCase) Then Return name
            Next

            Return printerClass
        End Function

        Public Shared Function GetPrinterName(ByVal saveOptions As Saving.ISaveOptions) As String
            ' Uses the converter stored in the options, not the default one that
            ' GetConverterOrDefault would supply.
            Return GetPrinterName(saveOptions.GetConverter())
        End Function

        Public Shared Function GetConverter(ByVal printerName As String) As Converting.Converter

            ' Matching is substring-based and ignores case, so a name such as "Adobe PDF (copy)"
            ' still maps to its converter. If nothing matches, FirstOrDefault yields the enum's
            ' default value.
            Dim hashPrinters = From item In SupportedPrinter
                                    Where Not printerName.IndexOf(item.Value, StringComparison.OrdinalIgnoreCase) < 0
                                    Select item.Key

            Return hashPrinters.FirstOrDefault()
        End Function

        Friend Shared Function GetDefaultPrinter() As String
            'get the current default printer
            Using instance As New PrintDocument()
                ' A new PrintDocument starts out on the system default printer, so its
                ' PrinterSettings name is the current default.
                Return instance.PrinterSettings.PrinterName
            End Using
        End Function

        Public Shared Property DefaultTelteRiaConverter As Documents.Converting.Converter
            Get
                ' Any stored name that maps to a converter other than Auto is returned. Otherwise,
                ' including when the value is missing, the getter writes the bypassing converter's
                ' name back to the registry and returns that converter, so a read can change the
                ' registry.
                Dim value As String = Utils.RegHlp.GetKeyVal(TELTERIA_PRINTERNAME, Nothing)
                If Not String.IsNullOrEmpty(value) Then

                    Dim result As Converting.Converter = Printer.GetConverter(value)

                    If Not (result = Converting.Converter.Auto) Then
                        Return result
                    End If
                End If

                Utils.RegHlp.SetKeyVal(TELTERIA_PRINTERNAME, SupportedPrinter(Converting.Converter.Aspose))

                Return Documents.Converting.Converter.Aspose
            End Get
            Set(ByVal value As Documents.Converting.Converter)
                'set registry key value
                Utils.RegHlp.SetKeyVal(TELTERIA_PRINTERNAME, GetPrinterName(value))
            End Set
        End Property

        Public Shared Function IsInstalled(ByVal converter As Converting.Converter) As Boolean
            ' The bypassing converter needs no printer and always counts as installed.
            If converter = Converting.Converter.Aspose Then Return True

            Return IsInstalledCore(GetPrinterName(converter))
        End Function

        Public Shared Function IsInstalled(ByVal printerName As String) As Boolean

            ' Same bypass for a name, compared without case against the enum name stored in the
            ' map.
            If String.Equals(printerName, Converting.Converter.Aspose.ToString(), StringComparison.OrdinalIgnoreCase) Then Return True

            Return IsInstalledCore(printerName)
        End Function

        Friend Shared Function IsInstalledCore(ByVal printerName As String) As Boolean
            ' A null, empty or whitespace name is treated as not installed without enumerating
            ' printers.
            If String.IsNullOrWhiteSpace(printerName) Then Return False

            ' True when any installed printer name equals the given name, ignoring case; partial
            ' matches do not count.
            Return PrinterSettings.InstalledPrinters.Cast(Of String)().Count(Function(item As String) String.Equals(item, printerName, StringComparison.OrdinalIgnoreCase)) <> 0
        End Function

        Friend Shared Function IsOnline(ByVal converter As Converting.Converter) As Boolean
            If converter = Converting.Converter.Aspose Then Return True

            ' Resolves the converter to its installed printer name and checks that printer's
            ' registry status.
            Return IsOnline(GetPrinterName(converter))
        End Function

        Friend Shared Function IsOnline(ByVal prtName As String) As Boolean
            ' The printer name is inserted into the registry path template, giving that printer's
            ' PrinterOnLine value.
            Dim key As String = String.Format(Printer.PRINTER_STATUS, prtName)
            Dim status As String = Utils.RegHlp.GetKeyVal(key, Nothing)

            ' Only a stored string "0" counts as offline; every other stored value counts as
            ' online.
            Return Not status.Equals(CStr(0))
        End Function

        ''' <summary>
        ''' The Return False paths inside Try still run Finally, so the Word helper is quit or
        ''' closed even when starting or opening fails. Exceptions are logged as errors and turned
        ''' into a False result.
        ''' </summary>
        Friend Function PrintWordFile(ByVal src As String, ByVal pn As String, Optional ByVal createNewInstance As Boolean = False) As Boolean
            Dim result As Boolean = True
            Dim isChangedDefaultPrinter As Boolean = False
            Try
                'create new instance
                If createNewInstance AndAlso Not WordDocument.StartNew() Then Return False

                'open document
                If Not WordDocument.Open(src) Then Return False

                'change default printer
                WordDocument.ChangeDefaultPrinter(pn)
                ' Set only after ChangeDefaultPrinter returns, so the default printer is restored
                ' only when the change was made without throwing.
                isChangedDefaultPrinter = True

                'print
                WordDocument.PrintOut()
            Catch ex As Exception
                Logger.Log(ex, LogLevel.Error)
                result = False
            Finally
                If isChangedDefaultPrinter Then WordDocument.RestoreDefaultPrinter()
                If createNewInstance Then
                    WordDocument.Quit()
                Else
                    WordDocument.Close(False)
                End If
            End Try

            Return result
        End Function

        Friend Function PrintExcelFile(ByVal documentSource As String, Optional ByVal createNewInstance As Boolean = False) As Boolean
            ' Starts at False and becomes True only after PrintOut succeeds, so a failure while
            ' opening or printing reports False.
            Dim result As Boolean = False
            Dim objXL As Object = Nothing
            Dim isNewInstance = False
            Dim isVisible As Boolean = False
            Dim displayAlerts As Boolean = False

            Try

                If (Not createNewInstance) Then

                    Try
                        ' A failed lookup of a running instance is swallowed on purpose, so the
                        ' code falls through to creating a new instance.
                        objXL = GetObject(Nothing, "Excel.Application")
                    Catch ex As Exception
                    End Try

                End If


                If (objXL Is Nothing) Then
                    isNewInstance = True
                    objXL = CreateObject("Excel.Application")
                End If


                If (objXL IsNot Nothing) Then

                    ' A borrowed running instance has its Visible and DisplayAlerts settings saved
                    ' here, so Finally can give them back after they are forced off for printing.
                    If (Not (isNewInstance)) Then
                        isVisible = CBool(objXL.Visible)
                        displayAlerts = CBool(objXL.DisplayAlerts)
                    End If

                    objXL.DisplayAlerts = False
                    objXL.Visible = False

                    ' The workbook is opened read-only and closed without saving, so the source
                    ' file is not modified. Only the active sheet is printed.
                    objXL.Workbooks.Open(Filename:=documentSource, ReadOnly:=True)
                    objXL.ActiveWorkbook.ActiveSheet.PrintOut()
                    result = True

                    objXL.ActiveWorkbook.Close(SaveChanges:=False)

                End If

            Catch ex As Exception
                result = False
            Finally
                If objXL IsNot Nothing Then
                    ' Only an instance this method created is quit; a running instance it borrowed
                    ' stays open with its settings restored.
                    If isNewInstance Then
                        objXL.Quit()
                    Else
                        objXL.Visible = isVisible
                        objXL.DisplayAlerts = displayAlerts
                    End If
                End If
                objXL = Nothing
            End Try

            Return result
        End Function

        Private WithEvents _printImageFileDoc As PrintDocument = Nothing

        Friend Function PrintImageFile(ByVal src As String, ByVal pn As String) As Boolean
            Try
                _printImageFileDoc = New PrintDocument()
                _printImageFileDoc.DocumentName = System.IO.Path.GetFileNameWithoutExtension(src)
                ' PrintFileName carries the source path to PrintImageFilePrintPage, which loads
                ' the image from it.
                _printImageFileDoc.PrinterSettings.PrintFileName = src
                _printImageFileDoc.PrinterSettings.PrinterName = pn

                AddHandler _printImageFileDoc.PrintPage, AddressOf PrintImageFilePrintPage
                _printImageFileDoc.Print()
            Catch ex As Exception
                Return False
            Finally
                RemoveHandler _printImageFileDoc.PrintPage, AddressOf PrintImageFilePrintPage
                ' Cleanup runs after both success and failure. The return value is True only when
                ' Print completed without an exception.
                _printImageFileDoc.PrinterSettings.PrinterName = String.Empty
                _printImageFileDoc.Dispose()
                _printImageFileDoc = Nothing
            End Try
            Return True
        End Function

        Friend Function PrintImageFile(ByVal src As String, ByVal p As Converting.Converter) As Boolean
            ' Resolves the converter to its installed printer name first; this call sits outside
            ' any Try, so a converter missing from the map throws here.
            Return PrintImageFile(src, GetPrinterName(p))
        End Function

        Private Sub PrintImageFilePrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles _printImageFileDoc.PrintPage
            Dim prdoc As PrintDocument = DirectCast(sender, PrintDocument)

            Dim img As Image
            Dim rectangle As Rectangle
            ' Loads the image from the path stored in PrintFileName, and disposes it at the end of
            ' the handler.
            img = Image.FromFile(prdoc.PrinterSettings.PrintFileName)

            'Ein Blatt im Großformatdruck ist mit etwa 800*850 Pixel anzusetzen. 
            'Dabei wird an allen Rändern eine Seite freigelassen. Das bedeutet, dass der freie Bereich, der für die Druckausgabe der Bilddateien zur Verfügung steht, 770*800 Pixel groß ist.
            'Die Zeichenfläche beginnt bei Punkt (10,125) und endet bei (830, 975)

            ' pageArea - top left corner of the area on the page on which the image is drawn
            Dim pageArea As New Global.System.Drawing.Point(10, 125)

            ' Resize the image to fit the pageArea
            Dim SheetSize As Integer = 805
            Dim SizePageHeight As Integer = 850
            ' Page height-to-width limit of 850 / 805, about 1.056. Images whose aspect ratio is
            ' taller than this are fitted to the height, and wider ones to the width.
            Dim fFaktorViwerHeight As Single = CSng(SizePageHeight / SheetSize)

            ' the Size object used to resize the image
            Dim desiredSize As New Size(SheetSize, SizePageHeight)
            Dim heightRatio As Single 'multiplier for new height

            ' Calculate the image to new size
            heightRatio = CSng(img.Height / img.Width)
            ' A 1000 x 2000 image has heightRatio = 2.0 and becomes 425 x 850. A 2000 x 1500 image has heightRatio =
            ' 0.75 and becomes 805 x 604. If heightRatio equals the limit exactly, the size stays 805 x 850.
            If heightRatio > fFaktorViwerHeight Then
                desiredSize.Height = SizePageHeight
                desiredSize.Width = CInt(SizePageHeight / heightRatio)
            Else
                If heightRatio < fFaktorViwerHeight Then
                    desiredSize.Height = CInt(SheetSize * heightRatio)
                    desiredSize.Width = SheetSize
                End If
            End If

            ' Images no wider than the sheet are drawn at their own width and centred with an
            ' extra 15 offset. For example, a 600 x 400 image first gets 805 x 537, then x =
            ' CInt(205 / 2 + 15) = CInt(117.5) = 118 (rounded to even). Because its height of 400
            ' fits, it is drawn at 600 x 400 from (118, 125).
            If img.Width <= SheetSize Then
                pageArea = New Global.System.Drawing.Point(CInt(((SheetSize - img.Width) / 2) + 15), 125)
                If img.Height <= SizePageHeight Then
                    desiredSize.Height = img.Height
                End If
                desiredSize.Width = img.Width
            End If

            rectangle = New Rectangle(pageArea, desiredSize)
            e.Graphics.DrawImage(img, rectangle)

            ' Cleanup the Image object
            img.Dispose()
        End Sub

        Friend Function PrintWebFile(ByVal documentSource As String, ByVal documentDesctination As String) As Boolean
            Dim objIE As Utils.WebBroser = Nothing
            Try
                objIE = New Utils.WebBroser

                ' Either a failed open or a failed print returns False, and Finally still clears
                ' the browser helper.
                If Not objIE.Open(documentSource) Then
                    Return False
                End If

                If Not objIE.Print(documentDesctination, False) Then
                    Return False
                End If

            Catch ex As Exception
                Return False
            Finally
                If (objIE IsNot Nothing) Then
                    objIE.Clear()
                End If

                objIE = Nothing
            End Try

            Return True
        End Function

        Friend Function PrintMailFile(ByVal documentSource As String) As Boolean
            Dim result As Boolean = True

            Dim objMail As DalteVik.Mails.MailMessage = Nothing
            Try
                objMail = New DalteVik.Mails.MailMessage()
                ' The mail file is loaded and then printed. Any exception is logged, gives False,
                ' and the message is still disposed.
                objMail.Load(documentSource)

                objMail.Print()

            Catch ex As Exception
                Logger.Log(ex)
                result = False
            Finally
                objMail?.Dispose()

            End Try

            Return result

        End Function

        Friend Function PrintPlainFile(fp As String) As Boolean

            Try
                ' The whole file is read into memory as one string before printing.
                Dim content = System.IO.File.ReadAllText(fp)
                Dim printText = New Documents.Printing.PrintText()

                printText.Print(content)

                Return True

            Catch ex As Exception
                ' After a logged exception, execution falls off the end of the function, which in
                ' Visual Basic returns False for a Boolean function.
                Logger.Log(ex)

            End Try

        End Function

        Friend Function PrintOtherFile(src As String, Optional pn As String = Nothing) As Boolean
            Dim result As Boolean = True

            'works for .txt and .log (and maybe other)
            Dim appProcess As Process = Nothing
            Try
                Dim psi = New ProcessStartInfo()
                ' The path is wrapped in quotes so a path with spaces reaches the shell as one
                ' file name.
                psi.FileName = """" & src & """"
                psi.UseShellExecute = True
                psi.CreateNoWindow = True
                psi.WindowStyle = ProcessWindowStyle.Hidden
                ' Without a printer name, the shell "PRINT" verb sends the file to the default
                ' printer. With one, "PRINTTO" receives the quoted printer name as its argument.
                Select Case String.IsNullOrEmpty(pn)
                    Case True
                        psi.Verb = "PRINT"
                    Case Else
                        psi.Verb = "PRINTTO"
                        psi.Arguments = String.Format("""{0}""", pn)
                End Select

                ' Blocks until the started handler process exits. If Process.Start returns
                ' Nothing, the call below throws, and the catch turns that into False.
                appProcess = Process.Start(psi)
                appProcess.WaitForExit()

            Catch ex As Exception
                result = False
                appProcess = Nothing
            Finally
                If Not appProcess Is Nothing Then
                    appProcess.Close()
                    appProcess.Dispose()
                    appProcess = Nothing
                End If
            End Try

            Return result
        End Function
    End Class

End Namespace
