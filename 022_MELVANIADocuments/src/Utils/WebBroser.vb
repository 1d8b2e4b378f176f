' Wraps the base browser control so a page can be loaded synchronously and printed without user
' input. Open and the Url setter raise a loading flag that DocumentCompleted clears, and Open
' pumps messages until that happens; the Navigating handler uses the same flag to cancel every
' other navigation and hands web links to the system. Print saves the user's page-setup values
' from the current-user registry and swaps in fixed ones. It then prints, waits for a
' FileSystemWatcher to see the output file, and restores the saved values in its Finally block.
' StorePageSetup must run before RestorePageSetup, because the saved values sit in the shared
' PageSettings object between the two calls.
Imports System.Windows.Input

Namespace Utils
Partial Public Class WebBroser

#Region " Consts "

    ''' <summary>
    ''' Registry path under the current user whose PageSetup subkey holds the header, footer,
    ''' margin, background and shrink values that this class swaps around each print.
    ''' </summary>
    Private Const CNST_REG As String = "Software\Microsoft\Internet Explorer"
    Private Const CNST_REG_PAGESETUP As String = "PageSetup"
    Private Const CNST_REG_PAGESETUP_HEADER As String = "header"
    Private Const CNST_REG_PAGESETUP_FOOTER As String = "footer"
    Private Const CNST_REG_PAGESETUP_MARGIN_TOP As String = "margin_top"
    Private Const CNST_REG_PAGESETUP_MARGIN_RIGHT As String = "margin_right"
    Private Const CNST_REG_PAGESETUP_MARGIN_BOTTOM As String = "margin_bottom"
    Private Const CNST_REG_PAGESETUP_MARGIN_LEFT As String = "margin_left"
    Private Const CNST_REG_PAGESETUP_PRINTBACKGROUND As String = "Print_Background"
    Private Const CNST_REG_PAGESETUP_SHRINKTOFIT As String = "Shrink_To_Fit"
    ''' <summary>
    ''' These defaults are written only when the PageSetup key or one of its values is missing. The
    ''' margin, background and shrink constants are also the values forced during printing, while
    ''' the header and footer are blanked instead.
    ''' </summary>
    Private Const CNST_HEADER As String = "&w&bPage &p of &P"
    Private Const CNST_FOOTER As String = "&u&b&d"
    Private Const CNST_MARGIN_TOP As String = "0.750000"
    Private Const CNST_MARGIN_RIGHT As String = "0.750000"
    Private Const CNST_MARGIN_BOTTOM As String = "0.750000"
    Private Const CNST_MARGIN_LEFT As String = "0.750000"
    Private Const CNST_PRINTBACKGROUND As String = "no"
    Private Const CNST_SHRINKTOFIT As String = "yes"

#End Region

#Region " Inner Classes "

    ''' <summary>
    ''' Holds the registry values read before printing so they can be written back afterwards; every
    ''' field is kept as text, and Clear empties them after each restore.
    ''' </summary>
    Private Class PageSetup
        Public Header As String = String.Empty
        Public Footer As String = String.Empty
        Public MarginTop As String = String.Empty
        Public MarginRight As String = String.Empty
        Public MarginBottom As String = String.Empty
        Public MarginLeft As String = String.Empty
        Public PrintBackground As String = String.Empty
        Public ShrinkToFit As String = String.Empty

        Public Sub Clear()
            Header = String.Empty
            Footer = String.Empty
            MarginTop = String.Empty
            MarginRight = String.Empty
            MarginBottom = String.Empty
            MarginLeft = String.Empty
            PrintBackground = String.Empty
            ShrinkToFit = String.Empty
        End Sub
    End Class

#End Region

#Region " Private Members "

    Private _pageSettings As PageSetup

#End Region

#Region " Properties "

    ''' <summary>
    ''' Created on first use. StorePageSetup fills it, and RestorePageSetup reads it and then clears
    ''' it, so this one instance carries state from the first call to the second.
    ''' </summary>
    Private ReadOnly Property PageSettings() As PageSetup
        Get
            If (_pageSettings Is Nothing) Then
                _pageSettings = New PageSetup()
            End If
            Return _pageSettings
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Runs once, before any instance is constructed, and enables Windows Forms visual styles ahead
    ''' of any control creation.
    ''' </summary>
    Shared Sub New()
        System.Windows.Forms.Application.EnableVisualStyles()
    End Sub

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Chains to the parameterless constructor, then loads url synchronously through Open; Open's
    ''' Boolean result is discarded, so a failed load is not reported here.
    ''' </summary>
    Public Sub New(url As String)
        Me.New()

        Me.Open(url)
    End Sub

#Region " Open A Web Page "

    ''' <summary>
    ''' Returns True unless an exception is thrown. For a .url shortcut file, the target is taken
    ''' from the first line starting with URL= in any letter case, so a line URL=X becomes X after
    ''' the four-character prefix is dropped. With no such line nothing is loaded and True is still
    ''' returned. A plain value must form an absolute Uri, or the setter throws and False is
    ''' returned.
    ''' </summary>
    Public Function Open(url As String) As Boolean
        Dim success As Boolean = True
        Try
            If System.IO.Path.GetExtension(url).ToUpper().Equals(".URL") Then
                Dim adr As String = "URL="
                Dim lines As String() = System.IO.File.ReadAllLines(url)
                url = lines.Where(Function(line) line.ToUpper().StartsWith(adr)).FirstOrDefault()
                If Not String.IsNullOrEmpty(url) Then
                    url = url.Substring(adr.Length)
                End If
            End If
            If Not String.IsNullOrEmpty(url) Then
                Me.Url = url
            End If
            ' Blocks the caller while pumping messages every millisecond. DocumentCompleted can
            ' only clear _loading while messages are being processed, so DoEvents is what lets
            ' this loop end.
            While Loading
                System.Threading.Thread.Sleep(1)
                System.Windows.Forms.Application.DoEvents()
            End While
            System.Windows.Forms.Application.DoEvents()
        Catch ex As [Exception]
            success = False
        End Try
        Return success
    End Function

#End Region

#Region " Navigate To The String "

    ''' <summary>
    ''' Shows the given HTML without setting _loading, so unlike Open it returns at once and does
    ''' not wait for DocumentCompleted.
    ''' </summary>
    Public Sub NavigateToString(s As String)
        Me.DocumentText = s
    End Sub

#End Region

#Region " Print The Web Page "

#Region " Property "

    ''' <summary>
    ''' Lives only for the length of one Print call; WithEvents wires its Created event to
    ''' _fileWatcher_Created, which sets _fileCreated.
    ''' </summary>
    Private WithEvents _fileWatcher As System.IO.FileSystemWatcher = Nothing
    Private _fileCreated As Boolean = False

#End Region

    ''' <summary>
    ''' Returns True when the page was printed, the file appeared if a destination was given, and
    ''' the page setup was put back. documentDestination may be a file path or a folder. With
    ''' verifyDestination set, a file destination goes to TryDelete first, and a False result ends
    ''' the call before the registry is touched. Without a destination the method waits for no file.
    ''' </summary>
    Public Overloads Function Print(Optional documentDestination As String = Nothing, Optional verifyDestination As Boolean = True) As Boolean
        Dim success As Boolean = True
        Dim checkDestinationIsFolder As Boolean = False
        Dim storeAttempted As Boolean = False

        Try
            If Not String.IsNullOrWhiteSpace(documentDestination) Then
                ' A destination that fails the file check is treated as a folder, so the watcher
                ' later accepts any file created in it.
                checkDestinationIsFolder = Not IO.File.Valid(documentDestination)
                If verifyDestination AndAlso Not checkDestinationIsFolder AndAlso Not MELVANIA.IO.File.TryDelete(documentDestination, True) Then
                    Return False
                End If
            End If
            ' Set before storing, so the Finally block runs RestorePageSetup even when
            ' StorePageSetup fails partway and returns False.
            storeAttempted = True
            If Not StorePageSetup() Then
                Return False
            End If
            If checkDestinationIsFolder Then
                ' 
                ' When destination path is a folder path, we need to allow any file extension
                ' (i.e. it could be pdf, doc, docx, rtf or whatever)
                ' 
                _fileWatcher = New System.IO.FileSystemWatcher(documentDestination, "*.*")
            ElseIf Not String.IsNullOrWhiteSpace(documentDestination) Then
                ' For a file destination the watcher looks at the parent folder with the file name
                ' as its filter, so only that exact name ends the wait.
                _fileWatcher = New System.IO.FileSystemWatcher(System.IO.Directory.GetParent(documentDestination).FullName, System.IO.Path.GetFileName(documentDestination))
            End If
            ' The watcher is armed and the flag reset before MyBase.Print, so a file written
            ' quickly is not missed and an earlier print cannot end this wait. With no destination
            ' there is no watcher and no file to wait for.
            If _fileWatcher IsNot Nothing Then _fileWatcher.EnableRaisingEvents = True
            _fileCreated = _fileWatcher Is Nothing
            Me.Focus()
            ' Printing starts through the base control; completion is detected by the watcher
            ' seeing the output file, not by this call returning.
            MyBase.Print()
            System.Windows.Forms.Application.DoEvents()

            ' Messages are pumped while waiting. The loop ends when the Created handler sets
            ' _fileCreated or the user confirms an abort; with no destination, after one pass.
            Do
                ' This is just a failsafe backup - could be removed in the future
                If Keyboard.IsKeyDown(Key.F8) Then
                    ' Answering Yes blanks the page through Clear and sets success to False, which
                    ' ends the loop; answering No keeps the wait going.
                    If MessageBox.Show(My.Resources.Resources.AbortedProcess, "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Me.Clear()
                        success = False
                    End If
                End If
                System.Threading.Thread.Sleep(1)
                System.Windows.Forms.Application.DoEvents()
            Loop While Not _fileCreated AndAlso success
        Catch
            ' Any exception, including one from the watcher constructor when the folder does not
            ' exist, yields False, and the Finally block still runs.
            success = False
        Finally
            ' The page setup is put back once storing has been attempted. A failed restore turns
            ' success into False but never the reverse.
            If storeAttempted AndAlso Not RestorePageSetup() Then
                If success Then
                    success = False
                End If
            End If
            ' The watcher is stopped and dropped, so a late Created event cannot affect the next
            ' Print, which tests _fileWatcher for Nothing.
            If _fileWatcher IsNot Nothing Then
                _fileWatcher.EnableRaisingEvents = False
                _fileWatcher.Dispose()
                _fileWatcher = Nothing
            End If
        End Try
        Return success
    End Function

    ''' <summary>
    ''' Reads the eight current values into PageSettings. It then blanks the header and footer if
    ''' they are non-empty and writes the fixed margin, background and shrink constants wherever the
    ''' stored text differs. For example, a stored margin_top of 0.75 differs from 0.750000, so it
    ''' is overwritten, and the saved 0.75 is written back later. Returns False on any exception or
    ''' when the key cannot be opened, and the opened key is closed in every case.
    ''' </summary>
    Private Function StorePageSetup() As Boolean
        Dim success As Boolean = True
        Dim key As Microsoft.Win32.RegistryKey = Nothing
        Try
            key = Me.PrePageSetup()
            If (key Is Nothing) Then
                Return False
            End If
            Dim valueNames = key.GetValueNames().ToList()

            ' GetValue returns Object, which is converted to String here. PrePageSetup has already
            ' added any missing value, so these reads normally find all eight.
            Me.PageSettings.Header = key.GetValue(CNST_REG_PAGESETUP_HEADER)
            Me.PageSettings.Footer = key.GetValue(CNST_REG_PAGESETUP_FOOTER)
            Me.PageSettings.MarginTop = key.GetValue(CNST_REG_PAGESETUP_MARGIN_TOP)
            Me.PageSettings.MarginRight = key.GetValue(CNST_REG_PAGESETUP_MARGIN_RIGHT)
            Me.PageSettings.MarginBottom = key.GetValue(CNST_REG_PAGESETUP_MARGIN_BOTTOM)
            Me.PageSettings.MarginLeft = key.GetValue(CNST_REG_PAGESETUP_MARGIN_LEFT)
            Me.PageSettings.PrintBackground = key.GetValue(CNST_REG_PAGESETUP_PRINTBACKGROUND)
            Me.PageSettings.ShrinkToFit = key.GetValue(CNST_REG_PAGESETUP_SHRINKTOFIT)

            If Not String.IsNullOrEmpty(Me.PageSettings.Header) Then
                key.SetValue(CNST_REG_PAGESETUP_HEADER, String.Empty)
            End If
            If Not String.IsNullOrEmpty(Me.PageSettings.Footer) Then
                key.SetValue(CNST_REG_PAGESETUP_FOOTER, String.Empty)
            End If
            If Not String.Equals(Me.PageSettings.MarginTop, CNST_MARGIN_TOP, StringComparison.CurrentCultureIgnoreCase) Then
                key.SetValue(CNST_REG_PAGESETUP_MARGIN_TOP, CNST_MARGIN_TOP)
            End If
            If Not String.Equals(Me.PageSettings.MarginRight, CNST_MARGIN_RIGHT, StringComparison.CurrentCultureIgnoreCase) Then
                key.SetValue(CNST_REG_PAGESETUP_MARGIN_RIGHT, CNST_MARGIN_RIGHT)
            End If
            If Not String.Equals(Me.PageSettings.MarginBottom, CNST_MARGIN_BOTTOM, StringComparison.CurrentCultureIgnoreCase) Then
                key.SetValue(CNST_REG_PAGESETUP_MARGIN_BOTTOM, CNST_MARGIN_BOTTOM)
            End If
            If Not String.Equals(Me.PageSettings.MarginLeft, CNST_MARGIN_LEFT, StringComparison.CurrentCultureIgnoreCase) Then
                key.SetValue(CNST_REG_PAGESETUP_MARGIN_LEFT, CNST_MARGIN_LEFT)
            End If
            ' These comparisons ignore case, so a stored NO counts as equal to no and is left as
            ' it is, both here and in RestorePageSetup.
            If Not String.Equals(Me.PageSettings.PrintBackground, CNST_PRINTBACKGROUND, StringComparison.CurrentCultureIgnoreCase) Then
                key.SetValue(CNST_REG_PAGESETUP_PRINTBACKGROUND, CNST_PRINTBACKGROUND)
            End If
            If Not String.Equals(Me.PageSettings.ShrinkToFit, CNST_SHRINKTOFIT, StringComparison.CurrentCultureIgnoreCase) Then
                key.SetValue(CNST_REG_PAGESETUP_SHRINKTOFIT, CNST_SHRINKTOFIT)
            End If
        Catch ex As Exception
            success = False
        Finally
            If Not key Is Nothing Then
                key.Close()
                key.Dispose()
                key = Nothing
            End If
        End Try
        Return success
    End Function

    ''' <summary>
    ''' Uses the same conditions as StorePageSetup, value by value. A value is written back only
    ''' where StorePageSetup would have changed it: a non-empty header or footer, or a margin,
    ''' background or shrink text that differs from its constant. PageSettings is cleared in Finally
    ''' whether or not the writes succeeded.
    ''' </summary>
    Private Function RestorePageSetup() As Boolean
        Dim success As Boolean = True
        Dim key As Microsoft.Win32.RegistryKey = Nothing
        Try
            key = Me.PrePageSetup()
            If (key Is Nothing) Then
                Return False
            End If
            If Not String.IsNullOrEmpty(Me.PageSettings.Header) Then
                key.SetValue(CNST_REG_PAGESETUP_HEADER, Me.PageSettings.Header)
            End If
            If Not String.IsNullOrEmpty(Me.PageSettings.Footer) Then
                key.SetValue(CNST_REG_PAGESETUP_FOOTER, Me.PageSettings.Footer)
            End If
            If Not String.Equals(Me.PageSettings.MarginTop, CNST_MARGIN_TOP, StringComparison.CurrentCultureIgnoreCase) Then
                key.SetValue(CNST_REG_PAGESETUP_MARGIN_TOP, Me.PageSettings.MarginTop)
            End If
            If Not String.Equals(Me.PageSettings.MarginRight, CNST_MARGIN_RIGHT, StringComparison.CurrentCultureIgnoreCase) Then
                key.SetValue(CNST_REG_PAGESETUP_MARGIN_RIGHT, Me.PageSettings.MarginRight)
            End If
            If Not String.Equals(Me.PageSettings.MarginBottom, CNST_MARGIN_BOTTOM, StringComparison.CurrentCultureIgnoreCase) Then
                key.SetValue(CNST_REG_PAGESETUP_MARGIN_BOTTOM, Me.PageSettings.MarginBottom)
            End If
            If Not String.Equals(Me.PageSettings.MarginLeft, CNST_MARGIN_LEFT, StringComparison.CurrentCultureIgnoreCase) Then
                key.SetValue(CNST_REG_PAGESETUP_MARGIN_LEFT, Me.PageSettings.MarginLeft)
            End If
            If Not String.Equals(Me.PageSettings.PrintBackground, CNST_PRINTBACKGROUND, StringComparison.CurrentCultureIgnoreCase) Then
                key.SetValue(CNST_REG_PAGESETUP_PRINTBACKGROUND, Me.PageSettings.PrintBackground)
            End If
            If Not String.Equals(Me.PageSettings.ShrinkToFit, CNST_SHRINKTOFIT, StringComparison.CurrentCultureIgnoreCase) Then
                key.SetValue(CNST_REG_PAGESETUP_SHRINKTOFIT, Me.PageSettings.ShrinkToFit)
            End If
        Catch ex As Exception
            success = False
        Finally
            Me.PageSettings.Clear()
            If key IsNot Nothing Then
                key.Close()
                key.Dispose()
                key = Nothing
            End If
        End Try
        Return success
    End Function

    ''' <summary>
    ''' Opens the Internet Explorer key for writing and returns its PageSetup subkey, also opened
    ''' writable. When the subkey is absent it is created with all eight defaults; when present,
    ''' only the missing values are added, and existing values are never changed. The caller owns
    ''' the returned key and must close it. Returns Nothing when a key cannot be opened or on any
    ''' exception, closing key first in the exception case.
    ''' </summary>
    Private Function PrePageSetup() As Microsoft.Win32.RegistryKey
        Dim key As Microsoft.Win32.RegistryKey = Nothing
        Try
            key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(CNST_REG, True)
            If (key Is Nothing) Then
                Return Nothing
            End If

            Dim userSubKyes As List(Of String) = key.GetSubKeyNames().ToList()
            Dim parentKey As Microsoft.Win32.RegistryKey = key
            ' Subkey and value names are matched by lowering both sides, since registry names are
            ' case-insensitive.
            If Not userSubKyes.Exists(Function(val) val.ToLower() = CNST_REG_PAGESETUP.ToLower()) Then
                key = parentKey.CreateSubKey(CNST_REG_PAGESETUP)
                ' The parent is closed right after the child is created or opened, so only the
                ' child handle leaves this method.
                parentKey.Close()
                If (key IsNot Nothing) Then
                    key.SetValue(CNST_REG_PAGESETUP_HEADER, CNST_HEADER)
                    key.SetValue(CNST_REG_PAGESETUP_FOOTER, CNST_FOOTER)
                    key.SetValue(CNST_REG_PAGESETUP_MARGIN_TOP, CNST_MARGIN_TOP)
                    key.SetValue(CNST_REG_PAGESETUP_MARGIN_RIGHT, CNST_MARGIN_RIGHT)
                    key.SetValue(CNST_REG_PAGESETUP_MARGIN_BOTTOM, CNST_MARGIN_BOTTOM)
                    key.SetValue(CNST_REG_PAGESETUP_MARGIN_LEFT, CNST_MARGIN_LEFT)
                    key.SetValue(CNST_REG_PAGESETUP_PRINTBACKGROUND, CNST_PRINTBACKGROUND)
                    key.SetValue(CNST_REG_PAGESETUP_SHRINKTOFIT, CNST_SHRINKTOFIT)
                Else
                    Return Nothing
                End If
            Else
                key = parentKey.OpenSubKey(CNST_REG_PAGESETUP, True)
                parentKey.Close()
                If (key IsNot Nothing) Then
                    Dim settings As List(Of String) = key.GetValueNames().ToList()
                    If Not settings.Exists(Function(name) name.ToLower() = CNST_REG_PAGESETUP_HEADER.ToLower()) Then
                        key.SetValue(CNST_REG_PAGESETUP_HEADER, CNST_HEADER)
                    End If
                    If Not settings.Exists(Function(name) name.ToLower() = CNST_REG_PAGESETUP_FOOTER.ToLower()) Then
                        key.SetValue(CNST_REG_PAGESETUP_FOOTER, CNST_FOOTER)
                    End If
                    If Not settings.Exists(Function(name) name.ToLower() = CNST_REG_PAGESETUP_MARGIN_TOP.ToLower()) Then
                        key.SetValue(CNST_REG_PAGESETUP_MARGIN_TOP, CNST_MARGIN_TOP)
                    End If
                    If Not settings.Exists(Function(name) name.ToLower() = CNST_REG_PAGESETUP_MARGIN_RIGHT.ToLower()) Then
                        key.SetValue(CNST_REG_PAGESETUP_MARGIN_RIGHT, CNST_MARGIN_RIGHT)
                    End If
                    If Not settings.Exists(Function(name) name.ToLower() = CNST_REG_PAGESETUP_MARGIN_BOTTOM.ToLower()) Then
                        key.SetValue(CNST_REG_PAGESETUP_MARGIN_BOTTOM, CNST_MARGIN_BOTTOM)
                    End If
                    If Not settings.Exists(Function(name) name.ToLower() = CNST_REG_PAGESETUP_MARGIN_LEFT.ToLower()) Then
                        key.SetValue(CNST_REG_PAGESETUP_MARGIN_LEFT, CNST_MARGIN_LEFT)
                    End If
                    If Not settings.Exists(Function(name) name.ToLower() = CNST_REG_PAGESETUP_PRINTBACKGROUND.ToLower()) Then
                        key.SetValue(CNST_REG_PAGESETUP_PRINTBACKGROUND, CNST_PRINTBACKGROUND)
                    End If
                    If Not settings.Exists(Function(name) name.ToLower() = CNST_REG_PAGESETUP_SHRINKTOFIT.ToLower()) Then
                        key.SetValue(CNST_REG_PAGESETUP_SHRINKTOFIT, CNST_SHRINKTOFIT)
                    End If
                End If
            End If

        Catch ex As Exception
            If key IsNot Nothing Then
                key.Close()
                key.Dispose()
                key = Nothing
            End If
        End Try
        Return key
    End Function

    ''' <summary>
    ''' Navigates to the minimal HTML only when the current document is non-blank and differs from
    ''' it (ignoring case), so repeated calls start no extra navigations.
    ''' </summary>
    Public Sub Clear()
        If Not String.IsNullOrWhiteSpace(Me.DocumentText) AndAlso String.Compare(Me.DocumentText, CNST_ABOUT_BLANK_CONTENT, StringComparison.OrdinalIgnoreCase) <> 0 Then
            Me.NavigateToString(CNST_ABOUT_BLANK_CONTENT)
        End If
    End Sub

#End Region

#Region " The Loading Status "

    Private _loading As Boolean = False

    ''' <summary>
    ''' The getter returns an empty string, not Nothing, before any page is loaded. The setter
    ''' raises _loading before assigning, so the Navigating handler lets this navigation through;
    ''' value must be an absolute URI or New Uri throws.
    ''' </summary>
    Public Property Url() As String
        Get
            Dim result As Uri = MyBase.Url
            If result Is Nothing Then
                Return String.Empty
            End If
            Return result.ToString()
        End Get
        Set(value As String)
            _loading = True
            MyBase.Url = New Uri(value)
        End Set
    End Property

    Private ReadOnly Property Loading() As Boolean
        Get
            Return _loading
        End Get
    End Property

#End Region

#Region " Launch The Internet Browser "

    ''' <summary>
    ''' Cancelled http and https addresses, such as a clicked link, are handed to the system's
    ''' default handler, and a failure to start it is ignored. Other cancelled addresses, for
    ''' example file paths, are simply dropped.
    ''' </summary>
    Private Sub WebBroser_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles Me.Navigating

        ' Apart from a load started through Url, everything except about:blank and mailto is
        ' cancelled. about:blank must pass because setting DocumentText navigates there first.
        e.Cancel = Not Loading AndAlso (e.Url Is Nothing OrElse (String.Compare(e.Url.ToString(), "about:blank", StringComparison.OrdinalIgnoreCase) <> 0 AndAlso e.Url.Scheme <> Uri.UriSchemeMailto))
        If e.Cancel AndAlso e.Url IsNot Nothing AndAlso (e.Url.Scheme = Uri.UriSchemeHttp OrElse e.Url.Scheme = Uri.UriSchemeHttps) Then
            Try
                System.Diagnostics.Process.Start(e.Url.AbsoluteUri)
            Catch ex As Exception
            End Try
        End If

    End Sub

#End Region

#Region " The Document Completion "

    ''' <summary>
    ''' Clears the flag raised by the Url setter, which ends Open's wait loop and puts the
    ''' Navigating handler back to cancelling.
    ''' </summary>
    Private Sub Browser_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles Me.DocumentCompleted
        _loading = False
    End Sub

#End Region

#Region " The File Creationg Notifier "

    ''' <summary>
    ''' Runs when the watched folder gets a matching new file; the flag it sets is what Print's wait
    ''' loop polls.
    ''' </summary>
    Private Sub _fileWatcher_Created(sender As Object, e As System.IO.FileSystemEventArgs) Handles _fileWatcher.Created
        _fileCreated = True
        System.Windows.Forms.Application.DoEvents()
    End Sub

#End Region

    ''' <summary>
    ''' Minimal HTML that Clear loads as the blank page and also compares DocumentText against.
    ''' </summary>
    Private Const CNST_ABOUT_BLANK_CONTENT As String = "<HTML></HTML>"

End Class
End Namespace
