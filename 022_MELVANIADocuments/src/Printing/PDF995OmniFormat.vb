' Converts a document to PDF through the external OmniFormat program. Run checks the item's
' status, its extension against SupportedFiles and, optionally, PDF995 ini access. It then writes
' the PDF995 ini, whose post-process step copies the produced PDF to the item's destination. The
' source is copied under a fresh GUID name into a temp folder, the program is started hidden on
' that copy and awaited, and the files left beside the copy are removed. Success is read only from
' the file at the destination, every outcome ends as a status on the item, and the executable is
' found through the registry or fixed install folders.
Imports System.IO
Imports MELVANIA.Core
Imports MELVANIA.Documents.Convert
Imports MELVANIA.Documents.Printing.Collection
Imports MELVANIA.Documents.Utils

Namespace Printing

    Friend Class PDF995OmniFormat

        ''' <summary>
        ''' One shared instance supplies the ini path and the access check for every call.
        ''' </summary>
        Private Shared ReadOnly _pdf995 As Pdf995 = New PDF995()
        Private Const PATH_FROM_ROOT As String = "OmniFormat.exe"
        Private Const CNST_REG_PATH = "HKEY_LOCAL_MACHINE\SOFTWARE\ImageMagick\Current\BinPath"
        ''' <summary>
        ''' ThreadStatic, so each thread builds its own list on first use.
        ''' </summary>
        <ThreadStatic> Private Shared _supportedFiles As List(Of String) = Nothing
        ''' <summary>
        ''' Evaluated once when the type is initialized, so a later change to the install is not
        ''' seen through Installed.
        ''' </summary>
        Private Shared _installed As Boolean = Not String.IsNullOrWhiteSpace(ExePath)
        ''' <summary>
        ''' ThreadStatic, so only the thread that initializes the type sees this String.Empty; other
        ''' threads start with Nothing, which ExePath treats the same way.
        ''' </summary>
        <ThreadStatic> Private Shared _exe As String = String.Empty


        Private Sub New()
        End Sub

#Region "Public Interface"

        Friend Shared ReadOnly Property SupportedFiles As List(Of String)
            Get
                ' An empty list is treated like a missing one and filled again.
                If _supportedFiles Is Nothing OrElse _supportedFiles.Count = 0 Then
                    _supportedFiles = New List(Of String)
                    ' Entries are uppercase with a leading dot. The lookup in Run compares the
                    ' extension ordinally, ignoring case.
                    _supportedFiles.Add(".ANS")
                    _supportedFiles.Add(".ART")
                    _supportedFiles.Add(".ASC")
                    _supportedFiles.Add(".AVI")
                    _supportedFiles.Add(".AVS")
                    _supportedFiles.Add(".BMP")
                    _supportedFiles.Add(".CMYK")
                    _supportedFiles.Add(".CUT")
                    _supportedFiles.Add(".DCM")
                    _supportedFiles.Add(".DCX")
                    _supportedFiles.Add(".DIB")
                    _supportedFiles.Add(".DOC")
                    _supportedFiles.Add(".DOCX")
                    _supportedFiles.Add(".DPX")
                    _supportedFiles.Add(".EMF")
                    _supportedFiles.Add(".EPDF")
                    _supportedFiles.Add(".EPI")
                    _supportedFiles.Add(".EPS")
                    _supportedFiles.Add(".EPSF")
                    _supportedFiles.Add(".EPSI")
                    _supportedFiles.Add(".EPT")
                    _supportedFiles.Add(".FAX")
                    _supportedFiles.Add(".FITS")
                    _supportedFiles.Add(".FPX")
                    _supportedFiles.Add(".G3")
                    _supportedFiles.Add(".GIF")
                    _supportedFiles.Add(".GRAY")
                    _supportedFiles.Add(".HPGL")
                    _supportedFiles.Add(".HTML")
                    _supportedFiles.Add(".HTM")
                    _supportedFiles.Add(".ICO")
                    _supportedFiles.Add(".JBIG")
                    _supportedFiles.Add(".JNP")
                    _supportedFiles.Add(".JP2")
                    _supportedFiles.Add(".JPC")
                    _supportedFiles.Add(".JPEG")
                    _supportedFiles.Add(".JPG")
                    _supportedFiles.Add(".MAT")
                    _supportedFiles.Add(".MHTML")
                    _supportedFiles.Add(".MONO")
                    _supportedFiles.Add(".MNG")
                    _supportedFiles.Add(".MPEG")
                    _supportedFiles.Add(".MPG")
                    _supportedFiles.Add(".M2V")
                    _supportedFiles.Add(".MTV")
                    _supportedFiles.Add(".OTB")
                    _supportedFiles.Add(".P7")
                    _supportedFiles.Add(".PAL")
                    _supportedFiles.Add(".PALM")
                    _supportedFiles.Add(".PBM")
                    _supportedFiles.Add(".PCD")
                    _supportedFiles.Add(".PCDS")
                    _supportedFiles.Add(".PCL")
                    _supportedFiles.Add(".PCT")
                    _supportedFiles.Add(".PCX")
                    _supportedFiles.Add(".PDB")
                    _supportedFiles.Add(".PDF")
                    _supportedFiles.Add(".PFA")
                    _supportedFiles.Add(".PFB")
                    _supportedFiles.Add(".PGM")
                    _supportedFiles.Add(".PICON")
                    _supportedFiles.Add(".PICT")
                    _supportedFiles.Add(".PIX")
                    _supportedFiles.Add(".PNG")
                    _supportedFiles.Add(".PPM")
                    _supportedFiles.Add(".PPT")
                    _supportedFiles.Add(".PS")
                    _supportedFiles.Add(".PS2")
                    _supportedFiles.Add(".PS3")
                    _supportedFiles.Add(".PSD")
                    _supportedFiles.Add(".PTIF")
                    _supportedFiles.Add(".PWP")
                    _supportedFiles.Add(".RGB")
                    _supportedFiles.Add(".RLA")
                    _supportedFiles.Add(".RLE")
                    _supportedFiles.Add(".RTF")
                    _supportedFiles.Add(".SCT")
                    _supportedFiles.Add(".SFW")
                    _supportedFiles.Add(".SGI")
                    _supportedFiles.Add(".SUN")
                    _supportedFiles.Add(".SVG")
                    _supportedFiles.Add(".TGA")
                    _supportedFiles.Add(".TIF")
                    _supportedFiles.Add(".TIFF")
                    _supportedFiles.Add(".TIM")
                    _supportedFiles.Add(".TXT")
                    _supportedFiles.Add(".VICAR")
                    _supportedFiles.Add(".WBMP")
                    _supportedFiles.Add(".WK4")
                    _supportedFiles.Add(".WPD")
                    _supportedFiles.Add(".WPG")
                    _supportedFiles.Add(".WRI")
                    _supportedFiles.Add(".XBM")
                    _supportedFiles.Add(".XCF")
                    _supportedFiles.Add(".XLS")
                    _supportedFiles.Add(".XML")
                    _supportedFiles.Add(".XPM")
                    _supportedFiles.Add(".XWD")
                End If
                Return _supportedFiles
            End Get
        End Property

        ''' <summary>
        ''' Reflects the path lookup done at type initialization, not a fresh search.
        ''' </summary>
        Public Shared ReadOnly Property Installed As Boolean
            Get
                Return _installed
            End Get
        End Property

        Public Shared ReadOnly Property ExePath As String
            Get
                ' Cached per thread, so each thread repeats the registry and folder search once;
                ' an empty result is not kept and is searched again on every read.
                If String.IsNullOrEmpty(_exe) Then _exe = GetExePath()
                Return _exe
            End Get
        End Property

#End Region

#Region "Private Implementation"

        ''' <summary>
        ''' Looks first beside the registry entry, then through DefaultPath in order, and returns
        ''' the first existing OmniFormat.exe.
        ''' </summary>
        Private Shared Function GetExePath() As String
            Dim keyPath = String.Empty
            ' The value read into keyPath is used as a path whose parent folder must hold the
            ' executable, e.g. a value of C:\A\B makes it check C:\A\OmniFormat.exe.
            If Not String.IsNullOrEmpty(RegHlp.GetKeyVal(CNST_REG_PATH, keyPath)) Then
                If System.IO.File.Exists(System.IO.Path.Combine(Directory.GetParent(keyPath).FullName, PATH_FROM_ROOT)) Then
                    Return System.IO.Path.Combine(Directory.GetParent(keyPath).FullName, PATH_FROM_ROOT)
                Else
                    ' Clearing keyPath sends the search on to the default folders.
                    keyPath = String.Empty
                End If

            End If
            If String.IsNullOrEmpty(keyPath) Then
                For Each candidate As String In DefaultPath
                    If System.IO.File.Exists(candidate) Then Return candidate
                Next
            End If
            ' Reached only when no default candidate exists; after a failed registry check keyPath
            ' is empty here.
            Return keyPath
        End Function

        ''' <summary>
        ''' Built anew on each read and checked in this order, so the first folder that holds the
        ''' executable wins.
        ''' </summary>
        Private Shared ReadOnly Property DefaultPath As List(Of String)
            Get
                Return New List(Of String) From {Path.Combine("C:\Program Files (x86)\OmniFormat", PATH_FROM_ROOT),
                       Path.Combine("C:\OmniFormat", PATH_FROM_ROOT),
                       Path.Combine("C:\Programme\OmniFormat", PATH_FROM_ROOT),
                       Path.Combine("C:\Program Files\OmniFormat", PATH_FROM_ROOT)}
            End Get
        End Property

        ''' <summary>
        ''' Starts the program hidden with the file and the word PDF as quoted arguments, and blocks
        ''' until it exits. Only an exception from Shell gives False; the exit code is not read, so
        ''' the caller judges the outcome from the files left behind.
        ''' </summary>
        Private Shared Function Run(filename As String) As Boolean
            Try
                Shell(String.Format(ExePath + " ""{0}"" ""PDF""", filename), AppWinStyle.Hide, True)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Derives the file names used around the temp copy of a source.
        ''' </summary>
        Private Class OmniFiles

            ''' <summary>
            ''' Gives a new GUID name on every read and keeps the source's extension, e.g.
            ''' report.docx becomes a GUID plus .docx in the temp folder; callers must read it once
            ''' and reuse the value.
            ''' </summary>
            Public Shared ReadOnly Property SourceAtTemp(ByVal filename As String) As String
                Get
                    Dim tempPath As String = MELVANIA.IO.Path.GetTempPath("MELVANIA.Documents")
                    Dim sourceName = Guid.NewGuid().ToString() + Path.GetExtension(filename)
                    Return Path.Combine(tempPath, sourceName)
                End Get
            End Property

            ''' <summary>
            ''' Same folder and base name with the extension mapped for PDF, e.g. C:\t\abc.docx
            ''' gives C:\t\abc plus that extension.
            ''' </summary>
            Public Shared ReadOnly Property PdfAtSource(ByVal filename As String) As String
                Get
                    Return Path.Combine(Directory.GetParent(filename).FullName,
                                        Path.GetFileNameWithoutExtension(filename) + Mapping.FileTypes.Types.GetExtensionByFileType(Mapping.FileTypes.FileType.Pdf))
                End Get
            End Property

            ''' <summary>
            ''' Appends .error to the full file name, e.g. abc.docx gives abc.docx.error in the same
            ''' folder.
            ''' </summary>
            Public Shared ReadOnly Property ErrAtSource(ByVal filename As String) As String
                Get
                    Return Path.Combine(Directory.GetParent(filename).FullName,
                                        Path.GetFileName(filename) + ".error")
                End Get
            End Property

        End Class

#End Region

#Region "Public API"

        ''' <summary>
        ''' Acts only on items with no status yet, and the early Return lies outside the Try, so
        ''' Finally does not touch an item that already has a status. The steps below set a status
        ''' on failure, and Finally marks Ok when none was set.
        ''' </summary>
        Public Shared Sub Run(documentItem As Collection.Document, saveOptions As MELVANIA.Documents.Saving.ISaveOptions, Optional checkAccess As Boolean = True)
            If (documentItem Is Nothing OrElse (documentItem.Status <> Status.Attribute.None)) Then Return
            Try
                ' Path.GetExtension includes the dot, so report.Docx yields .Docx and matches
                ' .DOCX; a name without an extension yields an empty string and is rejected.
                If Not SupportedFiles.Exists(Function(e) String.Equals(e, Path.GetExtension(documentItem.Source), StringComparison.OrdinalIgnoreCase)) Then
                    documentItem.Modify(Status.Attribute.ErrorOmniPageFileNotSupported, documentItem.Source)
                Else
                    If checkAccess AndAlso Not _pdf995.CheckAccess() Then
                        documentItem.Modify(Status.Attribute.PDF995NoAccessToIniDir)
                    Else
                        ' Read once here because each read of SourceAtTemp makes a new name.
                        Dim sourceAtTemp = OmniFiles.SourceAtTemp(documentItem.Source)
                        ' Must run before the destination check below, since it may append a
                        ' separator and turn the destination into a folder target.
                        WriteIniOmniFormat(documentItem, saveOptions)
                        ' Overwrites any file of the same name; the PDF and error files removed
                        ' below are looked for beside this copy.
                        Utils.IO.File.Copy(documentItem.Source, sourceAtTemp, True)
                        If Not Run(sourceAtTemp) Then
                            documentItem.Modify(Status.Attribute.All2PdfErrorAtOmniFormat)
                        Else
                            ' The PDF the program leaves beside the temp copy is deleted, so only
                            ' the file at the destination is kept.
                            Dim f = OmniFiles.PdfAtSource(sourceAtTemp)

                            Invoker.TryInvoke(Sub() System.IO.File.Delete(f), 5, TimeSpan.FromMilliseconds(500))
                            ' Success is judged only by the file the ini copy step writes: the
                            ' destination, or for a folder destination (trailing separator) the
                            ' PDF under its own name inside that folder.
                            Dim written = If(documentItem.Destination.EndsWith(Path.DirectorySeparatorChar), Path.Combine(documentItem.Destination, Path.GetFileName(f)), documentItem.Destination)
                            If Not System.IO.File.Exists(written) Then
                                ' An error file beside the temp copy is removed when no output
                                ' arrived.
                                Dim ef = OmniFiles.ErrAtSource(sourceAtTemp)
                                Invoker.TryInvoke(Sub() System.IO.File.Delete(ef), 5, TimeSpan.FromMilliseconds(500))
                                documentItem.Modify(Status.Attribute.Failed)
                            End If
                        End If
                        ' Runs whether or not the program succeeded, but is not reached when an
                        ' exception jumps to Catch.
                        Invoker.TryInvoke(Sub() System.IO.File.Delete(sourceAtTemp), 5, TimeSpan.FromMilliseconds(500))
                    End If
                End If
            Catch ex As Exception
                documentItem.Modify(Status.Attribute.UnhandledException, ex.Message)
            Finally
                If (documentItem.Status = Status.Attribute.None) Then documentItem.Modify(Status.Attribute.Ok)
            End Try
        End Sub

        ''' <summary>
        ''' Writes the stationery flags from the save options, the source's name and folder, a
        ''' language word and a post-process copy to the destination. Every call rewrites the one
        ''' file at _pdf995.IniPath, so the settings in force are those of the last call before the
        ''' program starts.
        ''' </summary>
        Friend Shared Sub WriteIniOmniFormat(documentItem As Collection.Document, saveOptions As Saving.ISaveOptions)
            ' A destination that is not a valid file path and has no trailing separator becomes a
            ' folder target, e.g. C:\out turns into C:\out\, and the item keeps this change.
            If Not MELVANIA.Documents.Utils.IO.File.Valid(documentItem.Destination) AndAlso Not documentItem.Destination.EndsWith(Path.DirectorySeparatorChar) Then
                documentItem.SetDestination(documentItem.Destination + Path.DirectorySeparatorChar)
            End If
            Dim mode = (New Stationeries.StationeryModeConverter).ToStationeryMode(saveOptions)
            ' CInt(True) is -1 in Visual Basic, so Abs gives 1: any mode other than None yields
            ' "1", and None yields "0".
            Dim isBackground = Global.System.Math.Abs(CInt(mode <> Stationeries.StationeryMode.None)).ToString
            ' Same conversion: "1" only for StationeryMode.First.
            Dim isFirstPage = Global.System.Math.Abs(CInt(mode = Stationeries.StationeryMode.First)).ToString
            ' Taken from the installed UI culture, e.g. de-DE gives DE and so the word auf;
            ' languages other than the four keys fall back to the value of dict.First.
            Dim ietf = My.Computer.Info.InstalledUICulture.TwoLetterISOLanguageName.ToUpper
            Dim dict As New MELVANIA.Core.Collections.Dictionary(Of String, String)
            dict.Add("EN", "on")
            dict.Add("DE", "auf")
            dict.Add("ES", "en")
            dict.Add("IT", "su")
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine("[Parameters]")
            sb.AppendLine("ProcessPDF=" + PDF995OmniFormat.ExePath + " deleteflag")
            sb.AppendLine("Autolaunch = 0")
            sb.AppendLine("Email = 0")
            sb.AppendLine("Autostationery=" + isBackground)
            sb.AppendLine("Stationery Page One=" + isFirstPage)
            sb.AppendLine("Background Stationery=1")
            sb.AppendLine("Document Name=" + Path.GetFileName(documentItem.Source))
            sb.AppendLine("User File=" + documentItem.Source)
            sb.AppendLine("Initial Dir=" + Directory.GetParent(documentItem.Source).FullName)
            sb.AppendLine("Launch=" + documentItem.Source)
            sb.AppendLine("System on=" + dict.TryGetValueOrDefault(ietf, dict.First.Value))

            sb.AppendLine("[OmniFormat Post Process]")
            ' The literal %s is written as is; both paths are quoted so spaces survive, and for a
            ' folder destination copy keeps the PDF's own name.
            sb.AppendLine("PDF=copy ""%s"" """ + documentItem.Destination + """")
            ' WriteAllText replaces any earlier ini content entirely.
            System.IO.File.WriteAllText(_pdf995.IniPath, sb.ToString)

        End Sub

        ''' <summary>
        ''' Only a registry result of exactly "0" counts as offline; any other result counts as
        ''' online.
        ''' </summary>
        Private Shared Function PrinterOnline() As Boolean
            Dim path = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Hardware Profiles\Current\System\CurrentControlSet\Control\Print\Printers\PDF995\PrinterOnLine"
            Dim value As String = Nothing
            Return Not RegHlp.GetKeyVal(path, value) = "0"
        End Function

#End Region

    End Class

End Namespace
