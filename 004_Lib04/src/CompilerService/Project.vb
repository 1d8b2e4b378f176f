' Builds a Visual Basic assembly with MSBuild entirely from code. The constructor creates a unique
' temp directory with a SharedReferences subfolder and seeds default references and imports.
' Callers then queue source items, reference files, resources and assembly attributes. Build calls
' CreateProject, which turns all of that state into an MSBuild project, writing each source file
' into the temp directory. Build then compiles the project with Logger and returns the output file
' as a MemoryStream. Everything must be added before Build, because CreateProject reads the lists
' at that moment, and output must be read before Dispose deletes the directory.
Imports System.Reflection
Imports Microsoft.Build.Evaluation
Imports Microsoft.Build.Framework
Imports Microsoft.Build.Utilities
Imports Microsoft.VisualBasic.FileIO

Namespace CompilerService
''' <summary>
''' Owns its temp directory for its whole lifetime; Build can be called more than once and
''' regenerates the project from current state each time.
''' </summary>
Public Class Project
    Implements IDisposable
    ''' <summary>
    ''' Passed to MSBuild as ReferencePath, so files written here by AddReferenceFile can be found
    ''' by reference name.
    ''' </summary>
    Protected _referencePath As String
    Protected _tempDir As String

    ''' <summary>
    ''' Field initializers run before the constructor body; passing Me lets the container call back
    ''' into the protected AddItem overload.
    ''' </summary>
    Public Readonly AssemblyInfo As New AssemblyInfoContainer(Me)
    Public Readonly ProjectProperties As ProjectProperties

    ''' <summary>
    ''' Entries are either a bare assembly name or "name;path"; CreateProject splits on the first
    ''' ';' to set a HintPath.
    ''' </summary>
    Private _referencedAssemblies As New List(Of String)
    Private _imports As New List(Of String)
    Protected _items As New List(Of ProjectItem)
    ''' <summary>
    ''' Resource name to string value, written into Resources\Resources.resx on each build.
    ''' </summary>
    Private _resourceList As New Dictionary(Of String, String)

    ''' <summary>
    ''' The assembly name doubles as the root namespace.
    ''' </summary>
    Public Sub New(assemblyName As String, tempDir As String, importsList As String(), ParamArray referencedAssemblies As Assembly())
        Me.New(assemblyName, assemblyName, tempDir, importsList, referencedAssemblies)
    End Sub

    Public Sub New(assemblyName As String, rootNamespace As String, tempDir As String, importsList As String(), ParamArray referencedAssemblies As Assembly())
        ' A 32-hex-digit GUID ("N" format) under the caller's folder keeps two projects that share
        ' a base folder from colliding.
        _tempDir = IO.Path.Combine(tempDir, System.Guid.NewGuid.ToString("N"))
        _referencePath = IO.Path.Combine(_tempDir, "SharedReferences")
        IO.Directory.CreateDirectory(_tempDir)
        IO.Directory.CreateDirectory(_referencePath)

        ' Lib04 and PatConstants carry the paths of their loaded assemblies as HintPaths; the
        ' other names are left for MSBuild to resolve.
        For Each item In {
            "Lib04;" & GetType(Lib04.Common.Nullable).Assembly.Location,
            "PatConstants;" & GetType(PatConstants.ActionParams).Assembly.Location,
            "Microsoft.VisualBasic",
            "PresentationCore",
            "PresentationFramework",
            "System",
            "System.Core",
            "System.Data",
            "System.Drawing",
            "System.ServiceModel",
            "System.Xaml",
            "System.Xml",
            "System.Xml.Linq",
            "WindowsBase"
        }
            _referencedAssemblies.Add(item)
        Next
        ' An empty ParamArray gives an empty array, but an explicit Nothing is also accepted and
        ' skipped.
        If referencedAssemblies IsNot Nothing Then
            For Each item In referencedAssemblies
                Dim referencedName = item.GetName.Name
                Dim referencedFile = item.Location
                ' An assembly is skipped when its bare name or its exact "name;location" pair is
                ' already listed, e.g. System is skipped through the bare entry, while Lib04
                ' loaded from a different path is added a second time.
                If Not _referencedAssemblies.Contains(referencedName) AndAlso Not _referencedAssemblies.Contains(referencedName & ";" & referencedFile) Then
                    ' Assemblies loaded without a file report an empty Location, so only the name
                    ' can be recorded.
                    If String.IsNullOrEmpty(referencedFile) Then
                        _referencedAssemblies.Add(referencedName)
                    Else
                        _referencedAssemblies.Add(referencedName & ";" & referencedFile)
                    End If
                End If
            Next
        End If

        For Each item In {
            "Microsoft.VisualBasic",
            "System",
            "System.Collections",
            "System.Collections.Generic",
            "System.Data",
            "System.Linq",
            "System.Xml.Linq",
            "System.Windows"
        }
            _imports.Add(item)
        Next
        ' importsList is not null-checked, so it must not be Nothing; entries equal to a default
        ' import are dropped.
        For Each item In importsList
            If Not _imports.Contains(item) Then
                _imports.Add(item)
            End If
        Next

        ' Created after the temp directory exists; its AssemblyName and DebugType later decide the
        ' project and output file names in Build.
        ProjectProperties = New ProjectProperties(rootNamespace, assemblyName, _tempDir, "")
    End Sub
    ''' <summary>
    ''' Returns the live list, so callers can add entries in the same "name" or "name;path" form
    ''' before Build.
    ''' </summary>
    Public ReadOnly Property ReferencedAssemblies As List(Of String)
        Get
            Return _referencedAssemblies
        End Get
    End Property
    Public ReadOnly Property [Imports] As List(Of String)
        Get
            Return _imports
        End Get
    End Property

    ''' <summary>
    ''' Only queues the item; nothing is written to disk until CreateProject runs during Build.
    ''' </summary>
    Public Overridable Sub AddItem(itemType As Enums.enumProjectItemType, itemName As String, content As String)
        _items.Add(New ProjectItem(itemName, itemType, content))
    End Sub
    ''' <summary>
    ''' Adds the item to the MSBuild project and writes its content to a file of the same name in
    ''' the temp directory, replacing any earlier file; AssemblyInfoContainer.Merge also goes
    ''' through this overload.
    ''' </summary>
    Protected Overridable Sub AddItem(project As Microsoft.Build.Evaluation.Project, item As ProjectItem)
        item.Merge(project)
        Using sw As New IO.StreamWriter(IO.Path.Combine(_tempDir, item.Name), False)
            sw.Write(item.Content)
            sw.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Copies a stream into SharedReferences so a reference of that name resolves through
    ''' ReferencePath. A seekable stream is rewound before and after the copy. Any exception is
    ''' caught and discarded, so a failed copy produces no error for the caller.
    ''' </summary>
    Public Sub AddReferenceFile(fileName As String, content As IO.Stream)
        Try
            ' CanSeek is tested first because reading Position on a non-seekable stream throws.
            If content.CanSeek AndAlso content.Position > 0 Then
                content.Position = 0
            End If
            Using fs As New IO.FileStream(IO.Path.Combine(_referencePath, fileName), IO.FileMode.Create, IO.FileAccess.ReadWrite, IO.FileShare.None)
                content.CopyTo(fs)
                fs.Flush()
                fs.Close()
            End Using
            If content.Position > 0 AndAlso content.CanSeek Then
                content.Position = 0
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Saves the generated project as AssemblyName.vbproj, or TemporaryProject.vbproj when the name
    ''' is null, and builds it. On success it returns the output bytes rewound to position 0; on
    ''' failure it returns Nothing. The log text is returned through log in both cases.
    ''' </summary>
    Public Overridable Function Build(ByRef log As String) As System.IO.MemoryStream
        Dim logger As New Logger
        Dim proj As Microsoft.Build.Evaluation.Project = CreateProject()
        Dim res As System.IO.MemoryStream = Nothing
        Dim projFileName = If(ProjectProperties.AssemblyName.IsNull, "TemporaryProject", ProjectProperties.AssemblyName.Target) & ".vbproj"
        ' Saving gives the project a full path inside the temp directory, so relative item paths
        ' such as Resources\Resources.resx resolve against it.
        proj.Save(IO.Path.Combine(_tempDir, projFileName))
        If proj.Build(logger) Then
            res = New IO.MemoryStream
            ' The output file is read from the temp directory with .exe when DebugType's target is
            ' "Exe" and .dll otherwise, e.g. AssemblyName "Calc" with DebugType "Full" reads
            ' Calc.dll.
            Using fs As New IO.FileStream(IO.Path.Combine(_tempDir, ProjectProperties.AssemblyName.Target & "." & If(ProjectProperties.DebugType.Target = "Exe", "exe", "dll")), IO.FileMode.Open)
                fs.CopyTo(res)
                fs.Close()
            End Using
            res.Position = 0
        End If
        ' New Project instances live in the global project collection; unloading keeps repeated
        ' Build calls from piling up loaded projects.
        proj.ProjectCollection.UnloadProject(proj)
        log = logger.ToString
        Return res
    End Function

    ''' <summary>
    ''' Assembles the MSBuild model in a fixed order: properties, references, imports, the VB
    ''' targets import, AssemblyInfo, queued items, then resources. Writing item and resource files
    ''' to disk happens here as a side effect.
    ''' </summary>
    Protected Overridable Function CreateProject() As Microsoft.Build.Evaluation.Project

        Dim projectInMemory As New Microsoft.Build.Evaluation.Project

        projectInMemory.Xml.DefaultTargets = "Build"
        ' Points reference resolution at SharedReferences, where AddReferenceFile puts its files.
        projectInMemory.SetProperty("ReferencePath", _referencePath)

        ProjectProperties.Merge(projectInMemory)

        ' References can be type specified (WPF for example)
        For Each item In _referencedAssemblies
            ' E.g. "Lib04;dir\Lib04.dll" gives a Reference Lib04 with HintPath dir\Lib04.dll,
            ' while a bare "System" gets no metadata.
            Dim pos = item.IndexOf(";")
            If pos < 0 Then
                projectInMemory.AddItem("Reference", item)
            Else
                ' AddItem returns the items it created; index 0 is the single one added for this
                ' include.
                projectInMemory.AddItem("Reference", item.Substring(0, pos))(0).SetMetadataValue("HintPath", item.Substring(pos + 1))
            End If
        Next
        For Each item In _imports
            ' Each namespace becomes an Import item, which is how a VB project declares
            ' project-wide imports.
            projectInMemory.AddItem("Import", item)
        Next
        ' This targets file supplies the Build target named in DefaultTargets.
        projectInMemory.Xml.AddImport("$(MSBuildToolsPath)\Microsoft.VisualBasic.targets")

        ' Adds AssemblyInfo.vb only when at least one attribute is set.
        Me.AssemblyInfo.Merge(projectInMemory)

        For Each item In _items
            AddItem(projectInMemory, item)
        Next

        ' Runs on every build, even with an empty ResourceList, so each build contains
        ' Resources.resx and its designer file.
        CreateResources(projectInMemory)

        Return projectInMemory
    End Function

    Public ReadOnly Property ResourceList As Dictionary(Of String, String)
        Get
            Return _resourceList
        End Get
    End Property
    ''' <summary>
    ''' Writes the resx from ResourceList and adds it as an EmbeddedResource. It then generates a
    ''' strongly typed My.Resources class into Resources.Designer.vb and adds that as a Compile item
    ''' that depends on the resx.
    ''' </summary>
    Private Sub CreateResources(ByRef proj As Microsoft.Build.Evaluation.Project)
        ' This metadata ties the resx item to the designer file generated further down.
        Dim projectItemAttributes As New List(Of KeyValuePair(Of String, String)) From {
            New KeyValuePair(Of String, String)("Generator", "ResXFileCodeGenerator"),
            New KeyValuePair(Of String, String)("CustomToolNamespace", "My.Resources"),
            New KeyValuePair(Of String, String)("LastGenOutput", "Resources.Designer.vb")
        }
        IO.Directory.CreateDirectory(IO.Path.Combine(_tempDir, "Resources"))
        ' Generate and Close must run before StronglyTypedResourceBuilder reads this file, since
        ' the content is only written out then.
        Dim rsw As New System.Resources.ResXResourceWriter(IO.Path.Combine(_tempDir, "Resources\Resources.resx"))

        For Each item In _resourceList.Keys
            ' Nothing values are stored as empty strings.
            rsw.AddResource(item, If(_resourceList(item), ""))
        Next
        rsw.Generate()
        rsw.Close()
        proj.AddItem("EmbeddedResource", "Resources\Resources.resx", projectItemAttributes)

        Dim aMyResourceErrors() As String = Nothing
        Dim oCodeProvider As New Microsoft.VisualBasic.VBCodeProvider()
        ' Generates an internal class named Resources in namespace My.Resources; resource names
        ' that can't become valid properties are returned in aMyResourceErrors and get no
        ' accessor.
        Dim oCodeUnit = System.Resources.Tools.StronglyTypedResourceBuilder.Create(
            IO.Path.Combine(_tempDir, "Resources\Resources.resx"),
            "Resources",
            "My.Resources",
            oCodeProvider,
            True,
            aMyResourceErrors)
        ' Written as UTF-8 and overwritten on every build.
        Using sw As New IO.StreamWriter(IO.Path.Combine(_tempDir, "Resources\Resources.Designer.vb"), False, System.Text.Encoding.UTF8)
            oCodeProvider.GenerateCodeFromCompileUnit(oCodeUnit, sw, New CodeDom.Compiler.CodeGeneratorOptions())
        End Using
        projectItemAttributes = New List(Of KeyValuePair(Of String, String)) From {
            New KeyValuePair(Of String, String)("AutoGen", "True"),
            New KeyValuePair(Of String, String)("DesignTime", "True"),
            New KeyValuePair(Of String, String)("DependentUpon", "Resources.resx")
        }
        proj.AddItem("Compile", "Resources\Resources.Designer.vb", projectItemAttributes)
    End Sub

    ''' <summary>
    ''' Collects MSBuild events as text in _sbLog, which Build returns through ToString; each
    ''' started project indents the lines that follow it by one tab.
    ''' </summary>
    Protected Class Logger
        Inherits Microsoft.Build.Utilities.Logger

        Private _sbLog As New Text.StringBuilder
        Private _log As IO.StringWriter
        Private _indent As Integer

        ''' <summary>
        ''' MSBuild calls this before building; _log exists only from here on, while ToString works
        ''' even earlier and returns empty text.
        ''' </summary>
        Public Overrides Sub Initialize(eventSource As IEventSource)
            _log = New IO.StringWriter(_sbLog)
            AddHandler eventSource.ProjectStarted, AddressOf eventSource_ProjectStarted
            AddHandler eventSource.TaskStarted, AddressOf eventSource_TaskStarted
            AddHandler eventSource.MessageRaised, AddressOf eventSource_MessageRaised
            AddHandler eventSource.WarningRaised, AddressOf eventSource_WarningRaised
            AddHandler eventSource.ErrorRaised, AddressOf eventSource_ErrorRaised
            AddHandler eventSource.ProjectFinished, AddressOf eventSource_ProjectFinished
        End Sub

        Private Sub eventSource_ErrorRaised(sender As Object, e As BuildErrorEventArgs)
            ' E.g. from sender Vbc this yields "Vbc: : ERROR Module1.vb(3,5): " followed by the
            ' message.
            Dim preamble = String.Format(": ERROR {0}({1},{2}): ", e.File, e.LineNumber, e.ColumnNumber)
            WriteLineWithSenderAndMessage(preamble, e)
        End Sub

        Private Sub eventSource_WarningRaised(sender As Object, e As BuildWarningEventArgs)
            Dim preamble = String.Format(": Warning {0}({1},{2}): ", e.File, e.LineNumber, e.ColumnNumber)
            WriteLineWithSenderAndMessage(preamble, e)
        End Sub

        Private Sub eventSource_MessageRaised(sender As Object, e As BuildMessageEventArgs)
            ' BuildMessageEventArgs adds Importance to BuildEventArgs
            ' Let's take account of the verbosity setting we've been
            ' passed in deciding whether to log the message
            If e.Importance = MessageImportance.High AndAlso IsVerbosityAtLeast(LoggerVerbosity.Minimal) OrElse e.Importance = MessageImportance.Normal AndAlso IsVerbosityAtLeast(LoggerVerbosity.Normal) OrElse e.Importance = MessageImportance.Low AndAlso IsVerbosityAtLeast(LoggerVerbosity.Detailed) Then
                WriteLineWithSenderAndMessage(String.Empty, e)
            End If
        End Sub

        ''' <summary>
        ''' Subscribed, but task starts write nothing.
        ''' </summary>
        Private Sub eventSource_TaskStarted(sender As Object, e As TaskStartedEventArgs)
        End Sub

        Private Sub eventSource_ProjectStarted(sender As Object, e As ProjectStartedEventArgs)
            ' ProjectStartedEventArgs adds ProjectFile, TargetNames
            ' Just the regular message string is good enough here, so just
            ' display it.
            WriteLine(String.Empty, e)

            ' Increase the indent amount after displaying the project started
            ' message.  This way all following messages should display at a deeper
            ' level of indentation
            _indent += 1
        End Sub

        Private Sub eventSource_ProjectFinished(sender As Object, e As ProjectFinishedEventArgs)
            ' Decrease the indent amount before displaying the message
            ' This way, the project completed message will display at the same
            ' indent level that the project started message was displayed at
            _indent -= 1
            WriteLine(String.Empty, e)
        End Sub

        Private Sub WriteLineWithSenderAndMessage(line As String, e As BuildEventArgs)
            ' The name comparison ignores case.
            If String.Compare(e.SenderName, "MSBuild", True) = 0 Then
                ' if the sender name is MSBuild, lets only log the line, to keep the output readable.
                WriteLine(line, e)
            Else
                WriteLine(e.SenderName & ": " & line, e)
            End If
        End Sub

        Private Sub WriteLine(line As String, e As BuildEventArgs)
            ' One tab per open project; a nested project build raises _indent to 2 and adds a
            ' second tab.
            Dim i As Integer = _indent
            While i > 0
                _log.Write(vbTab)
                i -= 1
            End While
            ' line is only a prefix; the event's Message always follows it.
            _log.WriteLine(line & e.Message)
        End Sub

        ''' <summary>
        ''' Closing the StringWriter leaves _sbLog intact, so ToString still works after the build
        ''' ends.
        ''' </summary>
        Public Overrides Sub Shutdown()
            ' Done logging
            _log.Close()
        End Sub

        Public Overrides Function ToString() As String
            Return _sbLog.ToString()
        End Function
    End Class

    ''' <summary>
    ''' A queued source file whose name carries its extension. Its item type becomes the MSBuild
    ''' item type, and any set Nullable(Of String) property becomes item metadata.
    ''' </summary>
    Protected Class ProjectItem
        ''' <summary>
        ''' Set only for XAML item types, where MSBuild:Compile has the markup compiled during the
        ''' build.
        ''' </summary>
        Public Property Generator As Common.Generic.Nullable(Of String) = DBNull.Value
        Private _name As String
        Protected _content As String
        Private _itemType As Enums.enumProjectItemType

        Public Sub New(itemName As String, itemType As Enums.enumProjectItemType, content As String)
            Select Case itemType
                ' E.g. ("MainWindow", Window) gives MainWindow.xaml with the generator set, while
                ' ("Module1", Compile) gives Module1.vb.
                Case Enums.enumProjectItemType.Page, Enums.enumProjectItemType.Window, Enums.enumProjectItemType.ApplicationDefinition
                    Generator = "MSBuild:Compile"
                    _name = itemName & ".xaml"
                Case Else
                    _name = itemName & ".vb"
            End Select
            _content = content
            _itemType = itemType
        End Sub
        ''' <summary>
        ''' Returns the same extension the constructor appends for a given item type.
        ''' </summary>
        Protected Shared Function GetExtension(itemType As Enums.enumProjectItemType) As String
            Select Case itemType
                Case Enums.enumProjectItemType.Page, Enums.enumProjectItemType.Window, Enums.enumProjectItemType.ApplicationDefinition
                    Return ".xaml"
                Case Else
                    Return ".vb"
            End Select
        End Function

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property
        Public ReadOnly Property Content As String
            Get
                Return _content
            End Get
        End Property
        Public ReadOnly Property ItemType As Enums.enumProjectItemType
            Get
                Return _itemType
            End Get
        End Property

        ''' <summary>
        ''' The enum member name is used as the MSBuild item type, so names must match item types
        ''' such as Compile or Page.
        ''' </summary>
        Public Sub Merge(project As Microsoft.Build.Evaluation.Project)
            ' Serialises item additions from threads that share the same project object.
            SyncLock project
                With project.AddItem(_itemType.ToString, _name)(0)
                    ' Reflection picks up Generator and any Nullable(Of String) property a
                    ' subclass adds; properties that are not set are skipped.
                    For Each item In Me.GetType.GetProperties
                        If item.PropertyType Is GetType(Common.Generic.Nullable(Of String)) Then
                            Dim value As Common.Generic.Nullable(Of String) = item.GetValue(Me, New Object() {})
                            If Not value.IsNull Then
                                .SetMetadataValue(item.Name, value.Target)
                            End If
                        End If
                    Next
                    If Not Generator.IsNull Then
                        .SetMetadataValue("Generator", Generator.Target)
                    End If
                End With
            End SyncLock
        End Sub
    End Class
    ''' <summary>
    ''' Each public Common.Nullable property that is set becomes one &lt;Assembly:
    ''' PropertyName(...)&gt; line, so property names must match attribute names. Merge emits the
    ''' lines as an AssemblyInfo.vb compile item only when at least one property is set.
    ''' </summary>
    Public Class AssemblyInfoContainer
        Private _owner As Project
        Public Property AssemblyTitle As Common.Generic.Nullable(Of String) = DBNull.Value
        Public Property AssemblyDescription As Common.Generic.Nullable(Of String) = DBNull.Value
        Public Property AssemblyCompany As Common.Generic.Nullable(Of String) = DBNull.Value
        Public Property AssemblyProduct As Common.Generic.Nullable(Of String) = DBNull.Value
        Public Property AssemblyCopyright As Common.Generic.Nullable(Of String) = DBNull.Value
        Public Property AssemblyTrademark As Common.Generic.Nullable(Of String) = DBNull.Value
        Public Property ComVisible As Common.Generic.Nullable(Of Boolean) = DBNull.Value
        ''' <summary>
        ''' Emitted as the Guid attribute from System.Runtime.InteropServices, which the generated
        ''' file imports.
        ''' </summary>
        Public Property Guid As Common.Generic.Nullable(Of String) = DBNull.Value
        Private _assemblyVersion As Common.Generic.Nullable(Of Version) = DBNull.Value
        Public Property AssemblyVersion As Common.Generic.Nullable(Of Version)
            Get
                Return _assemblyVersion
            End Get
            Set(value As Common.Generic.Nullable(Of Version))
                If value IsNot Nothing AndAlso Not value.IsNull Then
                    With value.Target
                        ' The revision is masked to 0..32767, so 1.2.3.40000 becomes 1.2.3.7232. A
                        ' three-part Version has Revision -1 and gets 32767, since -1 And 32767 =
                        ' 32767. A two-part one has Build -1, which is stored as 0.
                        _assemblyVersion = New Version(.Major, .Minor, Math.Max(.Build, 0), .Revision And 32767)
                    End With
                Else
                    _assemblyVersion = value
                End If
            End Set
        End Property
        ''' <summary>
        ''' Not masked like AssemblyVersion; written as the quoted ToString of the Version.
        ''' </summary>
        Public Property AssemblyFileVersion As Common.Generic.Nullable(Of Version) = DBNull.Value
        ''' <summary>
        ''' For permission values, the text inside the attribute's parentheses comes from
        ''' GetConstructorParameters.
        ''' </summary>
        Public Property FileIOPermission As Common.Generic.Nullable(Of FileIOPermission) = DBNull.Value
        Public Property RegistryPermission As Common.Generic.Nullable(Of RegistryPermission) = DBNull.Value
        Public Property SecurityPermission As Common.Generic.Nullable(Of SecurityPermission) = DBNull.Value
        Public Sub New(owner As Project)
            _owner = owner
        End Sub
        Public Overridable Sub Merge(project As Microsoft.Build.Evaluation.Project)
            Dim sb As New Text.StringBuilder
            Dim printed As Boolean = False
            Dim nullableType = GetType(Common.Nullable)
            sb.AppendLine("Imports System")
            sb.AppendLine("Imports System.Reflection")
            sb.AppendLine("Imports System.Runtime.InteropServices")
            sb.AppendLine("Imports System.Security.Permissions")
            sb.AppendLine()
            ' Reflection does not guarantee declaration order, so the order of lines in
            ' AssemblyInfo.vb may vary.
            For Each item In Me.GetType.GetProperties
                If nullableType.IsAssignableFrom(item.PropertyType) Then
                    Dim currentValue As Common.Nullable = item.GetValue(Me, New Object() {})
                    If Not currentValue.IsNull Then
                        Dim value = currentValue.GetTarget
                        printed = True
                        sb.Append("<Assembly: " & item.Name & "(")
                        If value Is Nothing Then
                            sb.Append("Nothing")
                        ElseIf value.GetType.IsEnum Then
                            ' Nested enum types use '+' in FullName; replacing it with '.' gives
                            ' valid VB syntax.
                            sb.Append(value.GetType.FullName.Replace("+", ".") & "." & value.ToString)
                        ElseIf value.GetType Is GetType(String) Then
                            ' Embedded quotes are doubled, so a title of Say "Hi" yields
                            ' <Assembly: AssemblyTitle("Say ""Hi""")>.
                            sb.Append("""" & CStr(value).Replace("""", """""") & """")
                        ElseIf GetType(Permission).IsAssignableFrom(value.GetType) Then
                            sb.Append(DirectCast(value, Permission).GetConstructorParameters)
                        ElseIf GetType(Version).IsAssignableFrom(value.GetType) Then
                            sb.Append("""" & value.ToString & """")
                        Else
                            ' Remaining values such as Boolean ComVisible use ToString, giving
                            ' True or False.
                            sb.Append(value.ToString)
                        End If
                        sb.AppendLine(")>")
                    End If
                End If
            Next
            If printed Then
                Dim item = New ProjectItem("AssemblyInfo", Enums.enumProjectItemType.Compile, sb.ToString)
                ' Goes through the owner's overridable AddItem, so any subclass override also
                ' applies to AssemblyInfo.vb.
                _owner.AddItem(project, item)
            End If
        End Sub
    End Class

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

            ' Sends the temp directory, with its project, sources, references and output, to the
            ' Recycle Bin, showing only error dialogs; disposedValue limits this to the first
            ' call.
            FileIO.FileSystem.DeleteDirectory(_tempDir, UIOption.OnlyErrorDialogs, RecycleOption.SendToRecycleBin)
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
End Namespace
