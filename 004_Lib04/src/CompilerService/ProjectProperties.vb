' Holds the MSBuild properties for a generated Visual Basic library project, with defaults filled
' in by the constructor. The caller supplies the root namespace, assembly name, output path and an
' optional framework profile. Merge then copies each non-null value into a
' Microsoft.Build.Evaluation.Project by property name, adding missing properties and overwriting
' existing ones. The property names double as MSBuild property names, so renaming a property
' changes what gets written to the project.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Build.Evaluation
Imports Lib04.Common

Namespace CompilerService
    Public Class ProjectProperties
        ''' <summary>
        ''' Assigns the defaults first and the caller's arguments last. If targetFrameworkProfile is
        ''' omitted, it stays an empty string rather than being left unset.
        ''' </summary>
        Public Sub New(ByVal rootNamespace As String, ByVal assemblyName As String, ByVal outputPath As String, Optional ByVal targetFrameworkProfile As String = "")
            Configuration = "Release"
            Platform = "AnyCPU"
            ProductVersion = "10.0"
            SchemaVersion = "2.0"
            ' Every instance gets a fresh GUID. The "B" format wraps it in braces, as in
            ' {xxxxxxxx-xxxx-xxxx-xxxx-xxxxxxxxxxxx}.
            ProjectGuid = Guid.NewGuid.ToString("B")
            ProjectTypeGuids = "{32f31d43-81cc-4c15-9de6-3fc5453562b6};{F184B08F-C81C-45F6-A57F-5ABD9991F28F}"
            OutputType = "Library"
            ' StartupObject and the deployment and update properties below are given DBNull.Value
            ' instead of a string. Merge writes none of those whose value reports IsNull, so their
            ' existing entries in the project stay unchanged.
            StartupObject = DBNull.Value
            FileAlignment = "512"
            MyType = "Windows"
            TargetFrameworkVersion = "v4.8"
            OptionExplicit = "On"
            OptionCompare = "Binary"
            OptionStrict = "Off"
            OptionInfer = "On"
            PublishUrl = DBNull.Value
            Install = DBNull.Value
            InstallFrom = DBNull.Value
            UpdateEnabled = DBNull.Value
            UpdateMode = DBNull.Value
            UpdateInterval = DBNull.Value
            UpdateIntervalUnits = DBNull.Value
            UpdatePeriodically = DBNull.Value
            UpdateRequired = DBNull.Value
            MapFileExtensions = DBNull.Value
            ApplicationRevision = DBNull.Value
            ApplicationVersion = DBNull.Value
            IsWebBootstrapper = DBNull.Value
            UseApplicationTrust = DBNull.Value
            BootstrapperEnabled = DBNull.Value
            DebugType = DBNull.Value
            DefineDebug = "false"
            DefineTrace = "true"
            Optimize = "true"
            ' A comma-separated list of compiler warning numbers to suppress, passed to MSBuild
            ' exactly as written.
            NoWarn = "42016,41999,42017,42018,42019,42032,42036,42020,42021,42022"

            Me.RootNamespace = rootNamespace
            ' AssemblyName has no setter, so this constructor argument is the only way to set it.
            Me._assemblyName = assemblyName
            Me.OutputPath = outputPath
            Me.TargetFrameworkProfile = targetFrameworkProfile
        End Sub

        ''' <summary>
        ''' The DefaultValue and AllowedPropertyValues attributes are metadata only. Nothing in this
        ''' class reads or enforces them, and the constructor assigns its own values.
        ''' </summary>
        <Global.System.ComponentModel.DefaultValue("Release")>
        <Attributes.AllowedPropertyValues(New String() {"Debug", "Release"})>
        Public Property Configuration As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("AnyCPU")>
        <Attributes.AllowedPropertyValues(New String() {"AnyCPU", "x86"})>
        Public Property Platform As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("10.0")>
        Public Property ProductVersion As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("2.0")>
        Public Property SchemaVersion As Generic.Nullable(Of String)
        Public Property ProjectGuid As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("{32f31d43-81cc-4c15-9de6-3fc5453562b6};{F184B08F-C81C-45F6-A57F-5ABD9991F28F}")>
        Public Property ProjectTypeGuids As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("Library")>
        <Attributes.AllowedPropertyValues(New String() {"Exe", "Library"})>
        Public Property OutputType As Generic.Nullable(Of String)
        Public Property StartupObject As Generic.Nullable(Of String)
        Public Property RootNamespace As Generic.Nullable(Of String)
        Private _assemblyName As Generic.Nullable(Of String)
        ''' <summary>
        ''' Even though it is read-only, GetProperties still returns this property, so Merge writes
        ''' AssemblyName like any other.
        ''' </summary>
        Public ReadOnly Property AssemblyName As Generic.Nullable(Of String)
            Get
                Return _assemblyName
            End Get
        End Property
        <Global.System.ComponentModel.DefaultValue("512")>
        Public Property FileAlignment As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("Windows")>
        <Attributes.AllowedPropertyValues(New String() {"Console", "Windows"})>
        Public Property MyType As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("v4.0")>
        Public Property TargetFrameworkVersion As Generic.Nullable(Of String)
        Public Property TargetFrameworkProfile As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("On")>
        Public Property OptionExplicit As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("Binary")>
        Public Property OptionCompare As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("Off")>
        Public Property OptionStrict As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("On")>
        Public Property OptionInfer As Generic.Nullable(Of String)
        Public Property PublishUrl As Generic.Nullable(Of String)
        Public Property Install As Generic.Nullable(Of String)
        Public Property InstallFrom As Generic.Nullable(Of String)
        Public Property UpdateEnabled As Generic.Nullable(Of String)
        Public Property UpdateMode As Generic.Nullable(Of String)
        Public Property UpdateInterval As Generic.Nullable(Of String)
        Public Property UpdateIntervalUnits As Generic.Nullable(Of String)
        Public Property UpdatePeriodically As Generic.Nullable(Of String)
        Public Property UpdateRequired As Generic.Nullable(Of String)
        Public Property MapFileExtensions As Generic.Nullable(Of String)
        Public Property ApplicationRevision As Generic.Nullable(Of String)
        Public Property ApplicationVersion As Generic.Nullable(Of String)
        Public Property IsWebBootstrapper As Generic.Nullable(Of String)
        Public Property UseApplicationTrust As Generic.Nullable(Of String)
        Public Property BootstrapperEnabled As Generic.Nullable(Of String)
        <Attributes.AllowedPropertyValues(New String() {"full", "pdbonly"})>
        Public Property DebugType As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("false")>
        Public Property DefineDebug As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("true")>
        Public Property DefineTrace As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("true")>
        Public Property Optimize As Generic.Nullable(Of String)
        Public Property OutputPath As Generic.Nullable(Of String)
        <Global.System.ComponentModel.DefaultValue("42016,41999,42017,42018,42019,42032,42036,42020,42021,42022")>
        Public Property NoWarn As Generic.Nullable(Of String)
        ''' <summary>
        ''' Walks every public property by reflection and uses each property's name as the MSBuild
        ''' property name.
        ''' </summary>
        Public Sub Merge(ByVal project As Microsoft.Build.Evaluation.Project)
            For Each prop In Me.GetType.GetProperties
                Dim original = project.GetProperty(prop.Name)
                ' Assumes every public property holds a Generic.Nullable(Of String). Adding a
                ' property of some other type would break this cast.
                Dim current = CType(prop.GetValue(Me, {}), Generic.Nullable(Of String))
                ' A null value is skipped, not removed, so whatever the project already holds for
                ' that name stays.
                If current.IsNull Then
                    Continue For
                ElseIf original Is Nothing Then
                    ' If the project has no property of this name, SetProperty adds it.
                    project.SetProperty(prop.Name, current.Target)
                Else
                    ' If the property already exists, its unevaluated value is replaced, so no
                    ' second property of the same name is added.
                    original.UnevaluatedValue = current.Target
                End If
            Next
        End Sub
    End Class
End Namespace
