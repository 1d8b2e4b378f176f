Imports System.Reflection

Namespace Core
Public Class Version

    Public Shared ReadOnly Property CurrentVersion As System.Version
    Public Shared ReadOnly Property CurrentFileVersion As System.Version

    ''' <summary>
    ''' executingAssembly is passed ByRef so it is looked up at most once and shared by both
    ''' lookups. Assembly.GetEntryAssembly can return Nothing, for example when called from
    ''' unmanaged code.
    ''' </summary>
    Shared Sub New()
        Dim entryAssembly As Assembly = Assembly.GetEntryAssembly
        Dim executingAssembly As Assembly = Nothing
        CurrentVersion = GetVersionInvoker(
            Function(item As Assembly) GetInformationalVersion(item),
            entryAssembly,
            executingAssembly)
        CurrentFileVersion = GetVersionInvoker(
            Function(item As Assembly) GetFileVersion(item),
            entryAssembly,
            executingAssembly)
    End Sub

    ''' <summary>
    ''' Falls back to the executing assembly, which is this library, when the given assembly is
    ''' Nothing or yields no version.
    ''' </summary>
    Private Shared Function GetVersionInvoker(versionFunc As Func(Of Assembly, System.Version), assembly As Assembly, ByRef executingAssembly As Assembly) As System.Version
        Dim result As System.Version = Nothing

        If assembly IsNot Nothing Then
            result = versionFunc.Invoke(assembly)
        End If

        'wenn die entry assembly keine Informational version, versuchen wir es direkt über die executing assembly
        If result Is Nothing Then
            If executingAssembly Is Nothing Then
                executingAssembly = Assembly.GetExecutingAssembly
            End If

            result = versionFunc.Invoke(executingAssembly)
        End If

        Return result
    End Function

    ''' <summary>
    ''' Returns the Informational Version of this Assembly.
    ''' </summary>
    ''' <remarks>Attribute AssemblyInformationalVersionAttribute is prefered over the Execution version, because it could be a revision instead of a version
    ''' This is done by calling GetInformationalVersionByAttribute, followed by GetProductVersionInfo.ProductVersion</remarks>
    Public Shared Function GetInformationalVersion(assembly As Assembly) As System.Version
        Dim result As System.Version = Nothing
        ' If() only substitutes on Nothing, so the attribute helper maps an empty string to
        ' Nothing. Version.TryParse accepts "1.2.3" but not "1.2.3-beta", so a value like that
        ' ends as Nothing.
        System.Version.TryParse(If(GetInformationalVersionByAttribute(assembly), GetInformationalVersionByFileVersionInfo(assembly)), result)

        If result Is Nothing Then
            Logging.Logger.Log("Unable to determing the InformationalVersion", Logging.LogLevel.Error, NameOf(Version))
        End If

        Return result
    End Function

    Private Shared Function GetInformationalVersionByAttribute(assembly As Assembly) As String
        Dim versionAttribute As AssemblyInformationalVersionAttribute = Attribute.GetAttribute(Of AssemblyInformationalVersionAttribute)(assembly)
        Dim productVersion As String = versionAttribute?.InformationalVersion
        If String.IsNullOrEmpty(productVersion) Then
            Return Nothing
        End If

        Return productVersion
    End Function

    Private Shared Function GetInformationalVersionByFileVersionInfo(assembly As Assembly) As String
        Return GetFileVersionInfo(assembly)?.ProductVersion
    End Function


    ''' <summary>
    ''' Returns the File Version of this Assembly.
    ''' </summary>
    Private Shared Function GetFileVersion(assembly As Assembly) As System.Version
        ' The AssemblyName version wins. The FileVersionInfo file version is only read when that
        ' is Nothing.
        Dim result As System.Version = Version.GetFileVersionByAssemblyName(assembly)
        If result Is Nothing Then
            System.Version.TryParse(GetFileVersionByFileVersionInfo(assembly), result)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Trys to read the version information by the AssemblyName
    ''' </summary>
    ''' <remarks>reads the AssemblyVersionAttribute first, if available it will be returned. Otherwise, the version information should be found in the application manifest</remarks>
    Public Shared Function GetFileVersionByAssemblyName(assembly As Assembly) As System.Version
        Dim result As System.Version = Nothing

        Try
            ' Any exception, including one from a Nothing assembly, is logged and the result stays
            ' Nothing.
            Dim name As AssemblyName = New AssemblyName(assembly.FullName)
            result = name?.Version
        Catch ex As Exception
            Logging.Logger.Log(ex, NameOf(Version))
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Could throw an exception if the assembly string is not correctly set
    ''' </summary>
    Private Shared Function GetFileVersionByFileVersionInfo(assembly As Assembly) As String
        Return GetFileVersionInfo(assembly)?.FileVersion
    End Function

    Private Shared Function GetFileVersionInfo(assembly As Assembly) As FileVersionInfo
        Dim location As String = assembly.Location

        'Wenn wir irgendjemaden anderen Assembly Informationen abrufen möchten, dann wird :-( entry assembly genommen
        'und nicht die eigentlich spezifizierte
        If Not Global.System.IO.File.Exists(location) Then
            Logging.Logger.Log(Logging.LogEntryFactory.Create("Unable to find main Assembly.", String.Format("Assembly: {0}{1}Location: {2}{3}",
                                                                                                              assembly.FullName, Environment.NewLine,
                                                                                                              location, Environment.NewLine), Logging.LogLevel.Error, NameOf(Version)))
            Return Nothing
        End If

        Dim versionInfo As FileVersionInfo = Nothing

        Try
            'Hinweis: Wenn Datei nicht gefunden werden kann, dann wird eine Exceptions geworfen und FileVersion ist leer
            versionInfo = FileVersionInfo.GetVersionInfo(location)
        Catch ex As Exception
            Logging.Logger.Log(ex, NameOf(Version))
        End Try

        Return versionInfo
    End Function

    <Obsolete("2022-11-10 xyz: Use GetVersionInfo(VersionInfo.Info.ReleaseDate) instead!")> _
    Public Shared Function GetVersionInfo(releaseNumber As Integer) As String
        Return GetVersionInfo()
    End Function

    ''' <summary>
    ''' Never throws: any exception is logged and String.Empty is returned.
    ''' </summary>
    Public Shared Function GetVersionInfo() As String

        Try
            Return GetVersionInfoCore()
        Catch ex As Exception
            Logging.Logger.Log(ex)
        End Try

        Return String.Empty
    End Function

    Public Shared Function GetVersionInfoCore() As String

        Dim fileVersion As System.Version = CurrentFileVersion
        If fileVersion Is Nothing Then
            Logging.Logger.Log($"{NameOf(Core.Version.CurrentFileVersion)} is Nothing", Logging.LogLevel.Warning, NameOf(Version))
            Return String.Empty
        End If

        ' Takes up to four parts and stops at the first unset (-1) part, so Version(1, 2) gives
        ' "1.2".
        Dim result As String = ToString(fileVersion, 4)
        If String.IsNullOrEmpty(result) Then
            Return fileVersion.ToString
        End If

        Return result
    End Function

    ''' <summary>
    ''' On an exception the result is Nothing, not String.Empty as in the parameterless overload.
    ''' The release date is added in parentheses after the version, in the current culture's short
    ''' date format.
    ''' </summary>
    Public Shared Function GetVersionInfo(releaseDate As DateTime?) As String
        Dim result As String = Nothing

        Try
            result = GetVersionInfoCore()
            If releaseDate.HasValue Then
                Dim val As String = releaseDate.Value.ToShortDateString()
                Return $"{result} ({val})"
            End If
        Catch ex As Exception
            Logging.Logger.Log(ex, NameOf(Version))
        End Try

        Return result
    End Function

#Region " GetDateByBuildNumber(...) "

    ''' <summary>
    ''' An unset Build or Revision is -1 and is passed through unchanged. A Nothing version throws.
    ''' </summary>
    Public Shared Function GetDateByBuildNumber(version As System.Version) As Date
        Return GetDateByBuildNumber(version.Build, version.Revision)
    End Function

    Public Shared Function GetDateByBuildNumber(buildNumber As Integer) As Date
        Return GetDateByBuildNumber(buildNumber, 0)
    End Function

    ''' <summary>
    ''' Counts buildNumber days after the base date, then adds revisionNumber * 2 seconds.
    ''' Example: build 100 and revision 3601 give 100 days and 7202 seconds.
    ''' </summary>
    Public Shared Function GetDateByBuildNumber(buildNumber As Integer, revisionNumber As Integer) As Date

        Dim result As New Date(2000, 1, 1, 0, 0, 0, DateTimeKind.Local)
        result = result.AddDays(buildNumber)
        Return result.AddSeconds(revisionNumber * 2)
    End Function

#End Region

    ''' <summary>
    ''' Uses CurrentVersion, the informational version, not CurrentFileVersion.
    ''' </summary>
    Public Shared Function ToMajorMiniorString() As String
        Return Version.ToMajorMiniorString(Core.Version.CurrentVersion)
    End Function

    Public Shared Function ToMajorMiniorString(version As System.Version) As String
        Return ToString(version, 2)
    End Function

    Public Shared Function ToString(version As System.Version, index As Integer) As String

        If version Is Nothing Then Return String.Empty
        Return String.Join(".", ToArray(version).TakeWhile(Function(item As Integer, currentIndex As Integer) currentIndex < index AndAlso item <> -1))
    End Function

    Private Shared Function ToArray(version As System.Version) As Integer()

        Return {version.Major, version.Minor, version.Build, version.Revision}
    End Function

End Class
End Namespace
