' Path, folder, dialog and temp-file helpers that sit beside File in Utils.IO. Path shortens
' over-long file names, strips invalid characters and joins folder and file names, while Dir
' creates, checks, deletes and copies folders. Path.Combine and Dir share one convention. A string
' that File.Valid accepts as a file path (name plus extension) is reduced to its parent folder,
' and any other string gets a trailing separator so GetParent returns the folder itself.
' TemporaryFile reserves a unique random name in the temp folder through a shared lowercase
' registry and deletes that file on Dispose.
Imports System.IO

Namespace Utils.IO
Public Class Path

    ''' <summary>
    ''' Read once at type load from the non-public static MaxPath field of System.IO.Path via
    ''' reflection, so it depends on that field existing on the running framework.
    ''' </summary>
    Private Shared ReadOnly MAX_LENGTH As Integer = CInt(GetType(System.IO.Path).GetField("MaxPath", System.Reflection.BindingFlags.[Static] Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.GetField).GetValue(Nothing))

    Friend Shared ReadOnly Property TempPath() As String
        Get
            Return MELVANIA.IO.Path.GetTempPath
        End Get
    End Property

    Public Shared Function Verify(ByRef path As String) As Boolean
        Dim success As Boolean = True
        ' Any path longer than MAX_LENGTH returns False, even when it gets shortened, and path
        ' (ByRef) is only rewritten when the name without extension alone exceeds MAX_LENGTH.
        If path.Length > MAX_LENGTH Then
            success = False
            Dim ext As String = System.IO.Path.GetExtension(path)
            Dim name As String = System.IO.Path.GetFileNameWithoutExtension(path)
            If name.Length > MAX_LENGTH Then
                path = path.Substring(0, path.Length - (name.Length + ext.Length))
                ' With a 5-character folder part and ".txt", the name is cut to MAX_LENGTH - 10
                ' characters, so the rebuilt path is MAX_LENGTH - 1 long.
                name = VerifyShortenName(name, MAX_LENGTH - path.Length - ext.Length - 1)
                path = path & name & ext
            End If
        End If
        Return success
    End Function

    Private Shared Function VerifyShortenName(ByVal name As String, ByVal maxLength As Integer) As String
        ' Never pads: a maxLength at or above the name's length returns the name unchanged, and a
        ' negative maxLength makes Substring throw ArgumentOutOfRangeException.
        Return name.Substring(0, If(name.Length >= maxLength, maxLength, name.Length))
    End Function

    <Obsolete("21.07.2021 abc: Use MELVANIA.IO.Path.RemoveInvalidChars instead!")>
    Public Shared Function RemoveInvalidChars(ByVal fp As String) As String
        If String.IsNullOrWhiteSpace(fp) Then Return fp
        ' Invalid file-name characters are removed first, then invalid path characters. On Windows
        ' the file-name set includes '\' and ':', so a full path loses its folder structure.
        Return RemoveChars(RemoveChars(CStr(fp.Clone), System.IO.Path.GetInvalidFileNameChars), System.IO.Path.GetInvalidPathChars)
    End Function

    Private Shared Function RemoveChars(input As String, charsToRemove As IEnumerable(Of Char)) As String
        Dim ret As String = CStr(input.Clone)

        For Each item In charsToRemove
            If String.IsNullOrEmpty(item) Then Continue For

            Dim index As Integer = ret.IndexOf(item)

            If index < 0 Then Continue For
            ' Replace removes every occurrence, so each character needs only one pass, and the
            ' IndexOf check skips building a new string when the character is absent.
            ret = ret.Replace(item, String.Empty)
        Next

        Return ret
    End Function

    Public Shared Function Combine(ByVal dirName As String, ByVal fileName As String) As String
        ' "C:\out" fails File.Valid, becomes "C:\out\" and GetParent gives "C:\out".
        ' "C:\out\a.txt" passes and also yields "C:\out". A folder whose name contains a dot
        ' counts as a file path and is replaced by its parent.
        If Not File.Valid(dirName) Then
            If Not dirName.EndsWith(System.IO.Path.DirectorySeparatorChar) Then dirName += System.IO.Path.DirectorySeparatorChar
        End If
        dirName = Directory.GetParent(dirName).FullName
        Return System.IO.Path.Combine(dirName, fileName)
    End Function

    Public Shared Function Combine(ByVal dirName As String, ByVal fileName As String, ByVal fileExt As String) As String
        fileName = System.IO.Path.GetFileNameWithoutExtension(fileName)
        ' Any extension on fileName is dropped in favour of fileExt: ("C:\out", "a.tmp", "pdf")
        ' gives "C:\out\a.pdf".
        If Not fileExt.StartsWith(".") Then fileExt = "." & fileExt
        Return Combine(dirName, fileName & fileExt)
    End Function

    <Obsolete("abc 09.02.2018: Use MELVANIA.IO.Path.GetTempFilePath[..]()")>
    Public Overloads Shared Function GetTempFileName(Optional ext As String = Nothing) As String
        If String.IsNullOrEmpty(ext) Then ext = String.Empty
        If ext.StartsWith(".") Then ext = ext.Substring(1)
        Dim fp As String = String.Empty
        Dim deleted As Boolean = False
        Do
            ' System.IO.Path.GetTempFileName creates an empty file, which is deleted at once so
            ' only its name is returned.
            fp = System.IO.Path.GetTempFileName()
            ' If that delete fails, the loop ends and the path of the still-existing file is
            ' returned without the requested extension.
            deleted = File.Delete(fp)
            If deleted AndAlso Not String.IsNullOrEmpty(ext) Then
                fp = System.IO.Path.ChangeExtension(fp, ext)
            End If
        Loop While deleted AndAlso System.IO.File.Exists(fp)
        Return fp
    End Function
End Class

Public Class Dir
    Public Shared Function Create(ByVal path As String) As Boolean
        Try
            ' Same file-or-folder convention as Path.Combine, so for a file path its parent folder
            ' is created.
            If Not File.Valid(path) Then
                If Not path.EndsWith(System.IO.Path.DirectorySeparatorChar) Then path += System.IO.Path.DirectorySeparatorChar
            End If
            path = Directory.GetParent(path).FullName
            ' A drive root is never created, and the result then only reports whether it exists.
            If (Not String.Equals(Directory.GetDirectoryRoot(path), path, StringComparison.OrdinalIgnoreCase)) Then
                If Directory.Exists(path) = False Then Directory.CreateDirectory(path)
            End If
        Catch ex As System.IO.IOException
            MELVANIA.Diagnostics.Logging.Logger.Log(ex)
            Return False
        End Try
        ' Success is judged by checking again that the folder exists, after any creation attempt.
        Return Exists(path)
    End Function

    Public Shared Function Exists(ByVal dir As String) As Boolean
        ' "C:\out\a.txt" reports whether C:\out exists.
        If File.Valid(dir) Then dir = Directory.GetParent(dir).FullName
        Return Directory.Exists(dir)
    End Function

    ''' <summary>
    ''' With subDirsAndFilesOnly the folder itself is kept and only its contents are removed.
    ''' success turns False when an exception escapes or a folder cannot be deleted.
    ''' </summary>
    Public Shared Function Delete(ByVal dir As String, Optional ByVal subDirsAndFilesOnly As Boolean = False) As Boolean
        ' A blank path counts as nothing to delete.
        If String.IsNullOrWhiteSpace(dir) Then Return True
        Dim success As Boolean = True
        If File.Valid(dir) Then dir = Directory.GetParent(dir).FullName
        Dim dirInfo As New DirectoryInfo(dir)
        If dirInfo.Exists Then
            Try
                If subDirsAndFilesOnly Then
                    success = Delete(dirInfo.GetDirectories.AsEnumerable)
                    ' Results of the file deletes are ignored, so success reflects only the
                    ' subfolder deletions.
                    MELVANIA.IO.File.TryDelete(dirInfo.GetFiles().Select(Function(item) item.FullName), False)
                Else
                    success = Delete(dirInfo)
                End If
            Catch ex As Exception
                success = False
            End Try
        End If
        Return success
    End Function

    Public Shared Function Delete(ByVal dir As DirectoryInfo) As Boolean
        Dim success As Boolean = True
        If dir IsNot Nothing AndAlso dir.Exists Then
            Try
                ' Recursive delete, and any exception becomes False. A null or missing folder
                ' counts as success.
                dir.Delete(True)
            Catch ex As Exception
                success = False
            End Try
        End If
        Return success
    End Function

    Public Shared Function Delete(ByVal diList As IEnumerable(Of DirectoryInfo)) As Boolean
        ' Count enumerates the sequence once before the loop enumerates it again.
        If diList Is Nothing OrElse diList.Count = 0 Then Return True
        Dim success As Boolean = True
        For Each item In diList
            ' Keeps going after a failure so every folder is still attempted.
            If Not Delete(item) Then
                If success Then success = False
            End If
        Next
        Return success
    End Function

    Public Shared Function Valid(ByVal path As String) As Boolean
        ' "C:\out" passes, while "out" (not rooted) and "C:\out\a.txt" (has an extension) do not.
        Return (Not System.IO.Path.HasExtension(path)) AndAlso (System.IO.Path.IsPathRooted(path))
    End Function

    <Obsolete("abc 24.03.2017: Veraltet. Bitte MELVANIA.IO.Directory.Copy() verwenden")>
    Public Shared Function Copy(ByVal sourceDir As String, ByVal destDir As String, Optional ByVal overwriteFiles As Boolean = True) As Boolean
        Dim success As Boolean = True
        Try
            MELVANIA.IO.Directory.Copy(sourceDir, destDir, overwriteFiles)
        Catch ex As Exception
            success = False
            MELVANIA.Diagnostics.Logging.Logger.Log(ex)
        End Try
        Return success
    End Function
End Class

Public Class Dialog
    Friend Shared Function Folder(Optional description As String = Nothing, Optional showNewFolderButton As Boolean = True) As System.Windows.Forms.FolderBrowserDialog
        ' Returns a dialog that has not been shown, so the caller shows and disposes it.
        Return New System.Windows.Forms.FolderBrowserDialog With {
            .Description = description,
            .ShowNewFolderButton = showNewFolderButton,
            .RootFolder = System.Environment.SpecialFolder.MyComputer
            }
    End Function
End Class

<Obsolete("abc: Use MELVANIA.IO.TemporaryFile")>
Public Class TemporaryFile
    Implements IDisposable

    ''' <summary>
    ''' Shared across all instances: lowercased paths that are reserved now, so names are compared
    ''' without regard to case and two instances never get the same name, even before either file
    ''' exists.
    ''' </summary>
    Private Shared FilePathContainer As New List(Of String)

#Region "Constructor/Subs/Functions"
    Private disposedValue As Boolean ' So ermitteln Sie überflüssige Aufrufe

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' When the delete fails, the path stays in FilePathContainer, so it is never
                ' handed out again.
                If IO.File.Delete(_filePath) Then
                    SyncLock DirectCast(FilePathContainer, ICollection).SyncRoot
                        FilePathContainer.Remove(_filePath.ToLower)
                    End SyncLock
                Else
                    MELVANIA.Diagnostics.Logging.Logger.Log(String.Format("Utils.IO.TemporaryFile '{0}' could not be deleted", _filePath), MELVANIA.Diagnostics.Logging.LogLevel.Warning)
                End If

            End If

            _filePath = Nothing
        End If
        ' Set outside the If, so a second Dispose call does nothing.
        Me.disposedValue = True

    End Sub

    ' Dieser Code wird von Visual Basic hinzugefügt, um das Dispose-Muster richtig zu implementieren.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ändern Sie diesen Code nicht. Fügen Sie oben in Dispose(disposing as boolean) Bereinigungscode ein.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Private _filePath As String

    Public Sub New()
        Call Initialize(String.Empty)
    End Sub

    Public Sub New(ext As String)
        Call Initialize(ext)
    End Sub

    Private Sub Initialize(ext As String)
        ' The lock spans choosing the name and registering it, so two threads cannot pick the same
        ' name between the check and the Add.
        SyncLock DirectCast(FilePathContainer, ICollection).SyncRoot
            If String.IsNullOrEmpty(ext) Then ext = String.Empty
            If ext.StartsWith(".") Then ext = ext.Substring(1)
            Do
                ' Only a name is produced and no file is created, so the caller creates it at
                ' FilePath.
                _filePath = System.IO.Path.Combine(Path.TempPath, System.IO.Path.GetRandomFileName)
                If Not String.IsNullOrEmpty(ext) Then _filePath = System.IO.Path.ChangeExtension(_filePath, ext)
            Loop While FilePathContainer.Contains(_filePath.ToLower) OrElse System.IO.File.Exists(_filePath)
            FilePathContainer.Add(_filePath.ToLower)
        End SyncLock
    End Sub
#End Region

#Region "Variables/Properties"
    Public ReadOnly Property FilePath As String
        Get
            Return _filePath
        End Get
    End Property
#End Region

    Public Overrides Function ToString() As String
        Return _filePath
    End Function

End Class
End Namespace
