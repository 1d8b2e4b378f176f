Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Windows.Forms
Imports MELVANIA.Documents.OmniPageHlp.Status
Imports MELVANIA.Documents.OmniPageHlp.Dialog

Namespace OmniPageHlp

    ''' <summary>
    ''' Wraps one OmniPage engine started over COM, together with the operating-system process it
    ''' spawns. The constructor runs Init and then Clear. A new instance therefore has recorded
    ''' whether the engine is installed and usable but holds no running engine; the next OPCore
    ''' access starts one again.
    ''' </summary>
    Public Class OmniPage

#Region "Fields"

        ''' <summary>
        ''' const for the omnipage process
        ''' </summary>
        ''' <remarks></remarks>
        Friend Const CNST_OMNI_PROCESS As String = "omnipage"

#End Region

#Region "Events"

        ''' <summary>
        ''' Event if the oplayer process ended!
        ''' </summary>
        ''' <remarks></remarks>
        Friend Event ProcessEnded()

#End Region

#Region "Private Properties"

        ''' <summary>
        ''' ThreadSafe Singelton
        ''' </summary>
        ''' <remarks></remarks>
        <ThreadStatic()>
        Private Shared _instance As OmniPage

        ''' <summary>
        ''' isInstalled
        ''' </summary>
        ''' <remarks></remarks>
        Private _installed As Boolean = False

        ''' <summary>
        ''' is valid process
        ''' </summary>
        ''' <remarks></remarks>
        Private _valid As Boolean = True

        ''' <summary>
        ''' customized settings file
        ''' </summary>
        ''' <remarks></remarks>
        Private _settingsFile As String = String.Empty

        ''' <summary>
        ''' omnipage process
        ''' </summary>
        ''' <remarks></remarks>
        Private WithEvents _processObject As Process = Nothing

        ''' <summary>
        ''' omnipage process id
        ''' </summary>
        ''' <remarks></remarks>
        Private _processId As Integer = -1

        ''' <summary>
        ''' omnipage core
        ''' </summary>
        ''' <remarks></remarks>
        Private _opCore As OmniPageCore = Nothing

        ''' <summary>
        ''' object for locking
        ''' </summary>
        ''' <remarks></remarks>
        Private _syncLockInit As New Object

#End Region

#Region "Contructor"

        ''' <summary>
        ''' Contructor
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' Field initializers, _syncLockInit included, run right after MyBase.New, so the lock
            ' exists before Init takes it.
            MyBase.New()

            'initialize the engine!
            Init()

            'clear the engine!
            Clear()

        End Sub

#End Region

#Region "Single-Call-Methodes + Properties"

#Region "Instance"

        ''' <summary>
        ''' gets the instance of the OmniPage-Class
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>Docs: 16.06.2018 ok</remarks>
        Public Shared ReadOnly Property GetInstance() _
                                        As OmniPage
            Get
                ' _instance is ThreadStatic, so this is one instance per thread, not per process.
                ' Every thread that calls GetInstance builds its own OmniPage and its own engine
                ' process. No lock is needed here because the field is never shared between
                ' threads.
                If IsNothing(_instance) Then
                    _instance = New OmniPage
                End If
                Return _instance
            End Get
        End Property

#End Region

#Region "Installed"

        ''' <summary>
        ''' is app installed
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>Docs: 16.06.2018 ok</remarks>
        Public ReadOnly Property Installed() _
                                 As Boolean
            Get
                Return _installed
            End Get
        End Property

#End Region

#Region "Valid"

        ''' <summary>
        ''' is the engine valid
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend ReadOnly Property Valid() _
                                 As Boolean
            Get
                Return _valid
            End Get
        End Property

#End Region

#Region "Setting to use"

        ''' <summary>
        ''' gets or sets the settings file used by omnipage
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property SettingsFile() _
                                       As String
            Get
                'return the current sts-File selected
                Return If(String.IsNullOrEmpty(_settingsFile),
                          My.Settings.OmniPageSetting,
                          _settingsFile)
            End Get
            Set(value As String)
                'set the new sts-file if any exists
                If File.Exists(value) AndAlso
                   Path.GetExtension(value).ToUpper().Equals(".STS") Then
                    ' Values that do not name an existing .STS file are dropped without notice,
                    ' and the previous value stays. While this field is empty, the getter falls
                    ' back to My.Settings.OmniPageSetting.
                    _settingsFile = value
                End If
            End Set
        End Property

#End Region

#Region "ProcessObject"

        ''' <summary>
        ''' gets the process id for the current omnipage application
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property ProcessId() _
                                             As Integer
            Get
                Return _processId
            End Get
        End Property

#End Region

#Region "ChangeSettings"

        ''' <summary>
        ''' shows the omnipagedialog
        ''' </summary>
        ''' <remarks></remarks>
        Public Function ChangeSettings() _
                                        As Status.Attribute

            'default is nothing to show
            Dim state As Status.Attribute = Status.Attribute.None

            'have we valid engine and enabled omnipage!
            If (Installed AndAlso OPCore Is Nothing) OrElse
               (Installed AndAlso OPCore.Application Is Nothing) OrElse
               (Installed AndAlso Valid AndAlso OPCore.Process Is Nothing) Then Call Init()

            'check if we found a valid omnipage installation!
            If Not Installed Then Return Status.Attribute.OmniPageNotInstalled

            'show only if we have a valid omnipage-dokument!
            If Not Valid Then Return Status.Attribute.OmniPageInvalid

            'change the settings of omnipage
            OPCore.Process.OptionsDialog(923)

            'return the ok!
            Return Status.Attribute.Ok


        End Function

        ''' <summary>
        ''' changes the settings file
        ''' </summary>
        ''' <remarks></remarks>
        Public Function ChangeSettingsFilePath() _
                                                 As Boolean

            'define the settings file dialog
            Using ofd As New OmniPageSettingFileDialog

                'show the dialog
                If ofd.ShowDialog() = DialogResult.OK Then
                    'set the sts-file
                    My.Settings.OmniPageSetting = ofd.txtPath.Text
                End If

                'return the result
                Return ofd.DialogResult = DialogResult.OK

            End Using

        End Function

#End Region

#Region "IsBusy"

        ''' <summary>
        ''' checks if we are processing
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property IsBusy() _
                                 As Boolean
            Get

                'default is false
                Dim busy As Boolean = False

                ' A released or dead COM object can throw here; the catch re-initialises and asks
                ' again. Any Init result other than the two failure codes is taken as a usable
                ' engine. The two failure codes leave busy False.
                Try
                    'is omnipage used by engine!
                    busy = (_opCore IsNot Nothing AndAlso
                            _opCore.Application IsNot Nothing AndAlso
                            _opCore.Application.AppBusy)
                Catch ex As Exception

                    'check if we have an omnipage-installation!
                    Select Case Init()
                        ' Both failure codes leave busy at its default False.
                        Case Status.Attribute.OmniPageNotInstalled : Exit Select
                        Case Status.Attribute.OmniPageInvalid : Exit Select
                        Case Else
                            'is omnipage used by engine!
                            busy = (OPCore.Application IsNot Nothing AndAlso
                                    OPCore.Application.AppBusy)
                    End Select

                End Try

                'return the busy-state
                Return busy

            End Get
        End Property

#End Region

#Region "OP-Core"

        ''' <summary>
        ''' get min. atm. application
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend ReadOnly Property OPCore() _
                                       As OmniPageCore
            Get
                ' Can still return Nothing when Init fails, because _opCore is assigned only once
                ' OmniPageCore has been constructed.
                If _opCore Is Nothing Then Call Init()
                Return _opCore
            End Get
        End Property

#End Region

#End Region

#Region "Private Methods"

        ''' <summary>
        ''' The two failure paths and a caught exception return an explicit code; success returns
        ''' the default Status.Attribute value. _syncLockInit belongs to this instance, so
        ''' the lock serialises Init only within one instance, not across threads that hold their
        ''' own instances.
        ''' </summary>
        Friend Function Init(Optional sts As String = "") _
                             As Status.Attribute

            'lock the call of this method
            SyncLock _syncLockInit

                Try

                    'initialize the new state!
                    Dim state As Status.Attribute = Nothing

                    'clear the previeous if we have any!
                    If Not _opCore Is Nothing Then
                        ' The old COM objects are released and the old engine process is killed
                        ' through Clear before a new engine is created.
                        Call Clear()
                        _opCore = Nothing
                    End If

                    'check if we found a valid omnipage installation!
                    If Not InitApplication() Then Return Status.Attribute.OmniPageNotInstalled

                    'initialize the process!
                    If Not InitProcess() Then Return Status.Attribute.OmniPageInvalid

                Catch ex As Exception

                    'set the omnipage not installed!
                    _installed = False

                    'set the invalid document
                    _valid = False

                    'clear the previeous if we have any!
                    If Not _opCore Is Nothing Then
                        Call _opCore.Dispose()
                        _opCore = Nothing
                    End If

                    Return Status.Attribute.OmniPageNotInstalled

                End Try

            End SyncLock

        End Function

        ''' <summary>
        ''' Any exception, such as the one CreateInstance throws for an unregistered class, marks
        ''' the engine as not installed. The return value is the Installed flag.
        ''' </summary>
        Private Function InitApplication() _
                                           As Boolean

            'try to get the omnipage application
            'if the omnipage is not installed on client-machine we will get an exception because of COM-IDispatch!
            Try

                'we need to load all processes
                'to detect the new one, which have to be ours!
                Dim loadedProcessIds As New Global.System.Collections.Generic.List(Of Integer)

                'check if we have omnipages already running!
                For Each proc As Process In Process.GetProcessesByName(CNST_OMNI_PROCESS)
                    ' Snapshot of the OmniPage processes already running, taken before the COM
                    ' object is created. The process the engine starts then shows up as the only
                    ' new id below.
                    loadedProcessIds.Add(proc.Id)
                Next

                'initialize the omnipage-core!
                _opCore = New OmniPageCore()

                'get the new process!
                'the new one have to ours!
                For Each proc As Process In Process.GetProcessesByName(CNST_OMNI_PROCESS)
                    'check if the process is the new one!
                    If Not loadedProcessIds.Contains(proc.Id) Then
                        ' The first unseen id is taken as ours. If another OmniPage process starts
                        ' at the same moment, it may be chosen instead. If no new process appears,
                        ' _processId and _processObject keep their earlier values.
                        _processId = proc.Id
                        _processObject = proc
                        _processObject.EnableRaisingEvents = True
                        'new process found!
                        Exit For
                    End If
                Next

                'omnipage is installed
                _installed = True

            Catch ex As Exception
                'set the omnipage not installed!
                _installed = False
            End Try

            'return the result
            Return Installed

        End Function

        ''' <summary>
        ''' An existing settings file replaces the three defaults below entirely; those defaults
        ''' apply only when no usable file is given. A missing ProcObj marks the engine invalid.
        ''' </summary>
        Private Function InitProcess(Optional key As String = Nothing,
                                     Optional sts As String = Nothing) _
                                     As Boolean

            'load the settingfile 
            If String.IsNullOrEmpty(sts) Then sts = Me.SettingsFile

            'apply the settings
            If OPCore.Process IsNot Nothing Then

                If Not String.IsNullOrEmpty(sts) AndAlso
                       File.Exists(sts) Then
                    OPCore.Process.LoadSettings(sts)
                Else

                    'deactivate autoproof!
                    OPCore.Process.AutoProof = False

                    'direct disk to disk without gui
                    OPCore.Process.ImageSource = Omnipage17.IMGSRC.IMGSRC_DISKFILE

                    'default the export target!
                    OPCore.Process.ExportTarget = Omnipage17.EXPTRG.eExpToDisk

                End If

                'document is valid
                _valid = True

            Else
                'invalid document!
                _valid = False
            End If

            ' Mirrors _valid: True only when Login produced a ProcObj.
            Return Not OPCore.Process Is Nothing

        End Function

#End Region

#Region "Public Methodes"

        ''' <summary>
        ''' Clears the application
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub Clear()
            ' If no core exists, OPCore first starts a new engine through Init, which is then
            ' disposed and its process killed. Only the process whose id InitApplication recorded
            ' is killed. Exceptions are swallowed, and the Finally always forgets the core and the
            ' id, so a process that could not be killed is no longer tracked.
            Try

                'clear omnipage core
                Call OPCore.Dispose()

                'check if we should close the created process!
                If ProcessId <> -1 Then
                    'kill the omnipage process
                    'that's maybe not the perfect way, but it worked without problems!
                    For Each proc As Process In Process.GetProcessesByName(CNST_OMNI_PROCESS)
                        If ProcessId.ToString().Equals(proc.Id.ToString()) Then
                            ' Kill returns without waiting for the exit, so the process can still
                            ' be listed briefly afterwards.
                            Process.GetProcessById(proc.Id).Kill()
                            Application.DoEvents()
                            Exit For
                        End If
                    Next
                End If

            Catch ex As Exception

            Finally
                'set the object to null
                _opCore = Nothing

                'set the processId to invalid
                _processId = -1

            End Try
        End Sub

#End Region

#Region "OCR - Support"

        ''' <summary>
        ''' Builds a new list on every call, so changes a caller makes do not persist. Entries are
        ''' upper-case with a leading dot, to match Path.GetExtension(...).ToUpper().
        ''' </summary>
        Public ReadOnly Property SupportedFilesRecognitionPdfConvertion() _
                                 As List(Of String)
            Get
                Return New List(Of String) From {".TIF", ".TIFF", ".PCX", ".BMP", ".JPG",
                                                 ".JPEG", ".JP2", ".JB2", ".HDP", ".GIF",
                                                 ".PNG", ".XIF", ".XIFF", ".MAX", ".PDF",
                                                 ".XPS"}
            End Get
        End Property

        ''' <summary>
        ''' Declared without As, so the property is typed Object; callers must cast the result to
        ''' List(Of String).
        ''' </summary>
        Public ReadOnly Property SuppoertedFilesRecognition()
            Get
                Return New List(Of String) From {".PDF"}
            End Get

        End Property

#End Region

#Region "Handling Events"

        Private Sub _processObject_Exited(sender As Object,
                                          e As EventArgs) _
                                          Handles _processObject.Exited
            ' Process raises Exited only while EnableRaisingEvents is True on that process object.
            RaiseEvent ProcessEnded()
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Owns the COM Application and the ProcObj it logged into, and Dispose releases both. The
    ''' class has no finalizer, so these objects are released only when Dispose is called.
    ''' </summary>
    Friend Class OmniPageCore
        Implements IDisposable

#Region "Fields"

        Private disposedValue As Boolean ' Dient zur Ermittlung redundanter Aufrufe.

        Private _application As Omnipage17.Application = Nothing
        Private _process As Omnipage17.ProcObj = Nothing

#End Region

#Region "Private Method"

        ''' <summary>
        ''' Dient zum Freigeben von Ressourcen.
        ''' </summary>
        ''' <param name="disposing">True, wenn Dispose von Code und nicht vom Garbage Collection Considering </param>
        ''' <remarks></remarks>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If Not (Me._application Is Nothing) Then
                    ' falls Isolated Host es bis ende nicht release -> dann wird hier 
                    ' der schlaf aufgehoben und einfach kill ...
                    Try
                        ' FinalReleaseComObject drops the wrapper's reference count to zero and
                        ' returns it, so the loop normally ends after one call. An exception, for
                        ' example from an object already released, is swallowed, and the field is
                        ' still cleared below.
                        Do Until 0 >= Marshal.FinalReleaseComObject(Me._application)
                            Thread.Sleep(1)
                        Loop
                    Catch exObj As Exception
                        ' no esception - result is 0 
                    End Try
                    ' nur das sollte für koplette release reichen 
                End If
                If Not (Me._process Is Nothing) Then
                    Try
                        Do Until 0 >= Marshal.FinalReleaseComObject(Me._process)
                            Thread.Sleep(1)
                        Loop
                    Catch exObj As Exception
                        ' no esception - result is 0 
                    End Try
                    ' nur das sollte für koplette release reichen 
                End If
                _application = Nothing
                _process = Nothing
            End If
            ' Set on every call, so a second Dispose does nothing.
            Me.disposedValue = True
        End Sub


#Region "IDisposable Support"
        ''' <summary>
        ''' Diese Funktion fügt den Code hinzu, um das Dispose-Muster richtig zu implementieren.
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Ändern Sie diesen Code nicht. Fügen Sie oben in Dispose(disposing As Boolean) Bereinigungscode ein.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

#End Region

#Region "Contructors"

        ''' <summary>
        ''' initializes the object
        ''' </summary>
        ''' <remarks></remarks>
        Friend Sub New()

            'set the initial properties
            Me._application = Nothing
            ' If the CLSID below is not registered, CreateInstance throws, and InitApplication
            ' relies on that exception to report OmniPage as not installed. A Nothing ProcObj from
            ' Login is not rejected here; InitProcess reports it as invalid.
            Me._process = Nothing

            'initialize the application!
            Me._application = CType(Activator.CreateInstance(Marshal.GetTypeFromCLSID(New Guid("ABB88794-571A-42B0-807B-BFE5E61C38FC"))), Omnipage17.Application)

            'might be able to load the application
            If Not _application Is Nothing Then

                'set to non GUI-Mode
                _application.SilentMode = True

                'initialize the new process!
                _process = CType(_application.Login(String.Empty), Omnipage17.ProcObj)
            Else
                'have to return a complete new object
                Throw New Exception("OmniPage17.Application could not be initiated.")
            End If

        End Sub

        ''' <summary>
        ''' initializes the object
        ''' </summary>
        ''' <param name="app">omnipage app</param>
        ''' <param name="p">omnipage process</param>
        ''' <remarks></remarks>
        Friend Sub New(app As Omnipage17.Application,
                       p As Omnipage17.ProcObj)

            'set the initial properties
            Me._application = Nothing
            Me._process = Nothing

            'check for not null params
            If app Is Nothing Then Throw New ArgumentNullException("app")
            If p Is Nothing Then Throw New ArgumentNullException("p")

            'set the properties
            Me._application = app
            ' The core takes ownership: Dispose releases these COM objects, so the caller must not
            ' use them after disposing the core.
            Me._process = p

        End Sub

#End Region

#Region "Properties"

        Friend ReadOnly Property Application() As Omnipage17.Application
            Get
                Return Me._application
            End Get
        End Property

        Friend ReadOnly Property Process() As Omnipage17.ProcObj
            Get
                Return Me._process
            End Get
        End Property


#End Region

    End Class

    Friend Class TextFormat

        Public Enum Selection
            PDF
        End Enum

        Public Shared ReadOnly Property [Get](format As Selection) As TextFormatItem
            Get
                Select Case format
                    Case Selection.PDF
                        Return New TextFormatItem("PDF", ".pdf")
                    Case Else
                        ' An unknown selection yields an item with empty Format and Extention,
                        ' never Nothing.
                        Return New TextFormatItem
                End Select
            End Get
        End Property

    End Class

    Friend Class TextFormatItem

        Public Sub New()

        End Sub

        Public Sub New(format As String,
                       ext As String)

            Me._format = format
            Me._extention = ext

        End Sub

#Region "Fields"

        Private _format As String = String.Empty
        Private _extention As String = String.Empty

#End Region

#Region "Propertiews"

        Public ReadOnly Property Format() As String
            Get
                Return _format
            End Get
        End Property

        Public ReadOnly Property Extention() As String
            Get
                Return _extention
            End Get
        End Property

#End Region

    End Class
End Namespace
