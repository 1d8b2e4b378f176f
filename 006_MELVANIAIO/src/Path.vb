Imports System
Imports System.Text
Imports System.IO
Imports MELVANIA.Core
Imports MELVANIA.Core.IO
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Mapping.FileTypes

''' <summary>
''' Provides support for working with paths.
''' </summary>
Public Class Path

  ''' <summary>
  ''' Company name used for the application folders.
  ''' </summary>
  Public Const CompanyName = "Fabrikam Labs"

  ''' <summary>
  ''' Defines the folder name for settings path
  ''' </summary>
  Friend Const SettingsFolderName As String = "Settings"

  ' If the version changes all version based settings get lost. So we should only use Major and Minor.
  Private Shared _ApplicationSettingsPath As String
  Private Shared _LocalApplicationSettingsPath As String
  Private Shared _CommonApplicationSettingsPath As String

  ''' <summary>
  ''' The static constructor initializes the version based folders
  ''' </summary>
  Shared Sub New()
    ' Computed once per process, before any member is used. Folders are only composed here,
    ' never created.
    Dim versionPath = MELVANIA.Core.Version.ToMajorMiniorString()

    ' Per-user roaming settings folder, e.g. ApplicationData\<vendor>\Settings\<version string>.
    _ApplicationSettingsPath = System.IO.Path.Combine(GetApplicationDataPath(SettingsFolderName), versionPath)
    _LocalApplicationSettingsPath = System.IO.Path.Combine(GetLocalApplicationDataPath(SettingsFolderName), versionPath)
    _CommonApplicationSettingsPath = System.IO.Path.Combine(GetCommonApplicationDataPath(SettingsFolderName), versionPath)
  End Sub

  ''' <summary>
  ''' Returns a path that contains no invalid path and file name chars.
  ''' </summary>
  ''' <param name="input">Any input path.</param>
  Public Shared Function RemoveInvalidChars(input As String) As String
    ' Null, empty and whitespace-only input is returned unchanged, so Nothing stays Nothing.
    If String.IsNullOrWhiteSpace(input) Then Return input

    ' File-name invalid characters include the directory separators and the drive colon, so a
    ' full path collapses into one name: "C:\a\b.txt" becomes "Cab.txt". Union drops characters
    ' found in both sets.
    Return RemoveChars(input, System.IO.Path.GetInvalidFileNameChars().Union(System.IO.Path.GetInvalidPathChars()))
  End Function

  Private Shared Function RemoveChars(input As String, charsToRemove As IEnumerable(Of Char)) As String
    ' Presence is tested on the unchanged input while removal happens in the builder. Every
    ' occurrence is removed at once, so checking the original is enough.
    Dim sb As New StringBuilder(input)

    For Each c As Char In charsToRemove
      If Not String.IsNullOrEmpty(CStr(c)) Then
        ' IndexOf(char) only exists for String (no interest), StringBuilder (wrong method) or Char[] in .NET < 2.0
        If input.IndexOf(c) >= 0 Then
          sb.Replace(CStr(c), String.Empty)
        End If
      End If
    Next

    Return sb.ToString()
  End Function

  ''' <summary>
  ''' Gets the temporary path with no validation.
  ''' </summary>
  Private Shared Function GetTempPathCore() As String
    ' No folder is created here. Public callers go through ValidatePath.
    Return System.IO.Path.Combine(System.IO.Path.GetTempPath(), CompanyName)
  End Function

  ''' <summary>
  ''' Validates the path and creates the folder structure.
  ''' </summary>
  ''' <param name="directoryPath">The path to validate.</param>
  Private Shared Function ValidatePath(ByVal directoryPath As String) As String
    ' CreateDirectory also creates every missing parent. It throws for invalid paths or missing
    ' access rights.
    If Not System.IO.Directory.Exists(directoryPath) Then
      System.IO.Directory.CreateDirectory(directoryPath)
    End If

    Return directoryPath
  End Function

  ''' <summary>
  ''' Gets the temporary path of current application process.
  ''' </summary>
  Public Shared Function GetTempPath() As String
    ' Creates the vendor folder under the user temp path on every call.
    Return ValidatePath(GetTempPathCore())
  End Function

  ''' <summary>
  ''' Validates the path and creates the folder structure.
  ''' </summary>
  ''' <param name="context">Subcontext of the path. E.g. a name of a processing artifact.</param>
  Public Shared Function GetTempPath(context As String) As String
    ' An empty context yields the base temp folder. Nothing throws in Combine. An absolute
    ' context replaces the base path entirely.
    Return ValidatePath(System.IO.Path.Combine(GetTempPath(), context))
  End Function

  ''' <summary>
  ''' Gets a temporary file path.
  ''' </summary>
  ''' <remarks>
  ''' Unlike <see cref="System.IO.Path.GetTempFileName"/>, the <see cref="GetTempFilePath"/> returns the full path
  ''' of a random unique file but does NOT physically create the empty file that represents it. It only
  ''' creates the folder structure that is required by the end-client application to store its temporary
  ''' files, which are intended to be deleted shortly after the client application is terminated. It also
  ''' guarantees, in a multiuser environament, that the returning file/folder path references a 'free' entity
  ''' (e.g. is unused).
  ''' </remarks>
  ''' <returns>The file path with <see cref="System.IO.Path.GetRandomFileName"/> as filename.</returns>
  Public Shared Function GetTempFilePath() As String
    Return GetTempFilePath(String.Empty)
  End Function

  ''' <summary>
  ''' Gets a temporary file path with an specific file extension.
  ''' </summary>
  ''' <returns>The file path with <see cref="System.IO.Path.GetRandomFileName"/> as filename.</returns>
  Public Shared Function GetTempFilePath(ext As String) As String
    Return GetTempFilePath(ext, String.Empty)
  End Function

  ''' <summary>
  ''' Gets a temporary file path with an specific file extension.
  ''' </summary>
  ''' <returns>The file path with <see cref="System.IO.Path.GetRandomFileName"/> as filename.</returns>
  Public Shared Function GetTempFilePath(ext As String, context As String) As String
    ' Creates the context folder but never the file itself.
    Dim tempDirectory As String = GetTempPath(context)
    Dim tempFilePath As String

    ' Draws random names until no file exists at the final name. Only files are checked, not
    ' folders of the same name.
    Do
      tempFilePath = System.IO.Path.Combine(tempDirectory, System.IO.Path.GetRandomFileName())

      ' ChangeExtension takes the extension with or without a dot and replaces the random one,
      ' so "ab12cd34.ef5" with "pdf" or ".pdf" gives "ab12cd34.pdf". The existence test runs
      ' after this, so it checks the final name.
      If Not String.IsNullOrWhiteSpace(ext) Then
        tempFilePath = System.IO.Path.ChangeExtension(tempFilePath, ext)
      End If
    Loop While System.IO.File.Exists(tempFilePath)

    Return tempFilePath
  End Function

  ''' <summary>
  ''' Gets a temporary file path.
  ''' </summary>
  ''' <param name="mimeType">The mime-type.</param>
  Public Shared Function GetTempFilePathByMimeType(mimeType As String) As String
    ' If the mapping yields an empty or whitespace extension, the random name keeps its own
    ' extension.
    Return GetTempFilePath(Types.GetExtensionByMimeType(mimeType))
  End Function

  ''' <summary>
  ''' Gets a temporary file path.
  ''' </summary>
  ''' <param name="mimeType">The mime-type.</param>
  ''' <param name="context">Subcontext of the path. E.g. a name of a processing artifact.</param>
  Public Shared Function GetTempFilePathByMimeType(mimeType As String, context As String) As String
    Return GetTempFilePath(Types.GetExtensionByMimeType(mimeType), context)
  End Function

  ''' <summary>
  ''' Gets a temporary file path.
  ''' </summary>
  ''' <param name="file">
  ''' The file that containes information to create the temp path.
  ''' </param>
  Public Shared Function GetTempFilePath(file As IFile) As String
    Return GetTempFilePath(file, String.Empty)
  End Function

  ''' <summary>
  ''' Gets a temporary file path.
  ''' </summary>
  ''' <param name="file">
  ''' The file that containes information to create the temp path.
  ''' </param>
  ''' <param name="context">Subcontext of the path. E.g. a name of a processing artifact.</param>
  Public Shared Function GetTempFilePath(file As IFile, context As String) As String
    ' A MIME type takes precedence over the extension of the file's path. A Nothing file throws
    ' here.
    If Not String.IsNullOrWhiteSpace(file.MimeType) Then
      Return GetTempFilePathByMimeType(file.MimeType, context)
    End If

    Dim filePath = MELVANIA.IO.File.GetPath(file)

    ' GetExtension returns "" for a path without extension, which is treated like the empty-path
    ' case.
    If String.IsNullOrEmpty(filePath) Then
      Return GetTempFilePath(String.Empty, context)
    Else
      Return GetTempFilePath(System.IO.Path.GetExtension(filePath), context)
    End If
  End Function

  ''' <summary>
  ''' Gets the local application data path of current user.
  ''' </summary>
  Public Shared Function GetApplicationDataPath() As String
    ' ApplicationData is the roaming per-user folder. The local, non-roaming one follows below.
    Return System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), CompanyName)
  End Function

  ''' <summary>
  ''' Gets the local application data path of current user.
  ''' </summary>
  ''' <param name="context">Subcontext of the path. E.g. a name of a processing artifact.</param>
  Public Shared Function GetApplicationDataPath(context As String) As String
    Return System.IO.Path.Combine(GetApplicationDataPath(), context)
  End Function

  ''' <summary>
  ''' Gets the local application data path of current user.
  ''' </summary>
  Public Shared Function GetLocalApplicationDataPath() As String
    Return System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), CompanyName)
  End Function

  ''' <summary>
  ''' Gets the local application data path of current user.
  ''' </summary>
  ''' <param name="context">Subcontext of the path. E.g. a name of a processing artifact.</param>
  Public Shared Function GetLocalApplicationDataPath(context As String) As String
    Return System.IO.Path.Combine(GetLocalApplicationDataPath(), context)
  End Function

  ''' <summary>
  ''' Gets the common (machine scope) application data path.
  ''' </summary>
  Public Shared Function GetCommonApplicationDataPath() As String
    ' Machine scope, so the folder is shared by all users of the computer.
    Return System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), CompanyName)
  End Function

  ''' <summary>
  ''' Gets the common (machine scope) application data path.
  ''' </summary>
  ''' <param name="context">Subcontext of the path. E.g. a name of a processing artifact.</param>
  Public Shared Function GetCommonApplicationDataPath(context As String) As String
    Return System.IO.Path.Combine(GetCommonApplicationDataPath(), context)
  End Function

  ''' <summary>
  ''' Gets the user application settings path with no validation or folder creation.
  ''' </summary>
  Friend Shared Function GetApplicationSettingsRootPath() As String
    ' Same base the static constructor uses, without the version segment.
    Return GetApplicationDataPath(SettingsFolderName)
  End Function

  ''' <summary>
  ''' Gets the user local application settings path with no validation or folder creation.
  ''' </summary>
  Friend Shared Function GetLocalApplicationSettingsRootPath() As String
    Return GetLocalApplicationDataPath(SettingsFolderName)
  End Function

  ''' <summary>
  ''' Gets the application settings path.
  ''' </summary>
  Public Shared ReadOnly Property ApplicationSettingsPath As String
    Get
      Return _ApplicationSettingsPath
    End Get
  End Property

  ''' <summary>
  ''' Gets the application settings path.
  ''' </summary>
  ''' <param name="context">The subsettings path for a specific context.</param>
  Public Shared ReadOnly Property ApplicationSettingsPath(context As String) As String
    Get
      ' Only composed; the folder is not created.
      Return System.IO.Path.Combine(ApplicationSettingsPath, context)
    End Get
  End Property

  ''' <summary>
  ''' Gets the local application settings path.
  ''' </summary>
  Public Shared ReadOnly Property LocalApplicationSettingsPath As String
    Get
      Return _LocalApplicationSettingsPath
    End Get
  End Property

  ''' <summary>
  ''' Gets the local application settings path.
  ''' </summary>
  ''' <param name="context">The subsettings path for a specific context.</param>
  Public Shared ReadOnly Property LocalApplicationSettingsPath(context As String) As String
    Get
      Return System.IO.Path.Combine(LocalApplicationSettingsPath, context)
    End Get
  End Property

  ''' <summary>
  ''' Gets the common application settings path.
  ''' </summary>
  Public Shared ReadOnly Property CommonApplicationSettingsPath As String
    Get
      Return _CommonApplicationSettingsPath
    End Get
  End Property

  ''' <summary>
  ''' Gets the application costum dictionaries path of current user.
  ''' </summary>
  Public Shared Function GetCustomDictionariesPath() As String
    ' Lies outside Settings, so it is not version based and survives version changes.
    Return System.IO.Path.Combine(GetApplicationDataPath(), "Dictionaries")
  End Function

  ''' <summary>
  ''' Determines whether the path is relative.
  ''' </summary>
  ''' <param name="path">The original path.</param>
  Public Shared Function IsRelative(path As String) As Boolean
    Dim result As Boolean = False

    Try
      Dim parsedUri As Uri = Nothing

      ' Unparseable or Nothing input makes TryCreate fail, and the result is then False. So
      ' False does not mean absolute. "C:\x" is absolute, "a\b.txt" is relative.
      If Uri.TryCreate(path, UriKind.RelativeOrAbsolute, parsedUri) Then
        result = Not parsedUri.IsAbsoluteUri
      End If
    Catch ex As Exception
      ' Only logged; the method still returns False.
      Logger.Log(ex)
    End Try

    Return result
  End Function

  ''' <summary>
  ''' Tries to gets the extension without leading dot. 
  ''' </summary>
  ''' <param name="path">The original path.</param>
  Public Shared Function TryGetExtension(path As String) As String
    Return MELVANIA.Core.IO.Path.TryGetExtension(path)
  End Function

  ''' <summary>
  ''' Changes the name of the given path, intact the directory and extension.
  ''' </summary>
  ''' <param name="source">The original path.</param>
  ''' <param name="name">The new name.</param>
  Public Shared Function ChangeName(source As String, name As String) As String
    ' GetExtension keeps the leading dot: "C:\d\a.txt" with "b" gives "C:\d\b.txt".
    Return ChangeName(source, name, System.IO.Path.GetExtension(source))
  End Function

  ''' <summary>
  ''' Changes the name and extension of the given path, intact the directory.
  ''' </summary>
  ''' <param name="source">The original path.</param>
  ''' <param name="name">The new name.</param>
  ''' <param name="extension">The new extension.</param>
  Public Shared Function ChangeName(source As String, name As String, extension As String) As String
    ' The extension is appended verbatim and needs its dot: "pdf" gives "bpdf". GetParent
    ' resolves a relative source against the current directory. A root path has no parent and
    ' fails here.
    Return System.IO.Path.Combine(System.IO.Directory.GetParent(source).FullName, name & extension)
  End Function

  ''' <summary>
  ''' Extends the current name with a specified string.
  ''' </summary>
  ''' <param name="source">The path of the file.</param>
  ''' <param name="extendedName">The string to extend.</param>
  Public Shared Function ExtendName(source As String, extendedName As String) As String
    ' The file need not exist. "C:\d\a.txt" with "_1" gives "C:\d\a_1.txt", with an absolute
    ' directory.
    Dim sourceFile = New FileInfo(source)

    Return System.IO.Path.Combine(sourceFile.Directory.FullName, System.IO.Path.GetFileNameWithoutExtension(sourceFile.Name) & extendedName & sourceFile.Extension)
  End Function

End Class
