' Wraps file deletion, copying, moving, validation and byte or stream writing as Boolean-returning
' static helpers, many of which hand off to MELVANIA.IO.File. The Delete overloads pass FileInfo,
' list and array inputs down to list or single-path TryDelete calls, and null or empty input
' counts as success. Move builds on Copy and deletes each source only after its own copy
' succeeded. Copy checks every pair before touching any file, then copies pair by pair. Before
' each copy it moves an existing destination to a temp file so it can be restored if the copy
' throws. WriteBytes first runs PreWrite, which creates the target folder and deletes any existing
' file.
Imports MELVANIA.IO
Imports MELVANIA.Diagnostics.Logging

Imports System.IO

Namespace Utils.IO
Partial Public Class File
    <Obsolete("abc 09.02.2018: Use MELVANIA.IO.File.TryDelete()")>
    Public Shared Function Delete(ByVal fi As FileInfo) As Boolean
        ' A null FileInfo counts as nothing to delete, so the call reports success.
        If fi Is Nothing Then Return True
        Return Delete(fi.FullName)
    End Function

    <Obsolete("abc 09.02.2018: Use MELVANIA.IO.File.TryDelete()")>
    Public Shared Function Delete(ByVal fiList As List(Of FileInfo)) As Boolean
        If fiList Is Nothing OrElse fiList.Count = 0 Then Return True

        ' Projects each FileInfo to its full path so the string-list overload does the work, so
        ' every element must be non-null for FullName to be read.
        Return Delete(fiList.Select(Function(item) item.FullName).ToList)
    End Function

    <Obsolete("abc 09.02.2018: Use MELVANIA.IO.File.TryDelete()")>
    Public Shared Function Delete(ByVal fileNames As List(Of String)) As Boolean
        If fileNames Is Nothing OrElse fileNames.Count = 0 Then Return True

        ' The whole list goes to TryDelete in one call with False as the second argument, while
        ' the single-path overload passes True.
        Return MELVANIA.IO.File.TryDelete(fileNames, False)
    End Function
    
    <Obsolete("abc 09.02.2018: Use MELVANIA.IO.File.TryDelete()")>
    Public Shared Function Delete(ByVal fileNames() As String) As Boolean
        If fileNames Is Nothing Then Return True

        ' An empty array becomes an empty list, which the list overload treats as success.
        Return Delete(New List(Of String)(fileNames))
    End Function

    <Obsolete("abc 09.02.2018: Use MELVANIA.IO.File.TryDelete()")>
    Public Shared Function Delete(ByVal path As String) As Boolean
        Return MELVANIA.IO.File.TryDelete(path, True)
    End Function

    Public Shared Function Move(ByVal source As List(Of String), ByVal destination As List(Of String)) As Boolean
        Dim success As Boolean = True
        ' A null list on either side returns True without moving anything.
        If source Is Nothing OrElse destination Is Nothing Then
            Return success
        End If
        ' Pairs are matched by index, so destination needs at least as many entries as source.
        For i = 0 To source.Count - 1
            ' Each pair goes through Copy on its own, so one failed pair does not stop later ones,
            ' and a source is deleted only after its copy reported success.
            If Copy(source(i), destination(i)) Then
                If Not MELVANIA.IO.File.TryDelete(source(i), True) Then
                    ' success only ever flips from True to False, so the result is True only if
                    ' every copy and every source delete succeeded.
                    If success Then success = False
                End If
            Else
                If success Then success = False
            End If
        Next
        Return success
    End Function

    Public Shared Function Move(ByVal source As String, ByVal destination As String) As Boolean
        Return Move(New List(Of String)({source}), New List(Of String)({destination}))
    End Function

    Public Shared Function Copy(ByVal source As List(Of String), ByVal destination As List(Of String), Optional ByVal overwriteFiles As Boolean = True) As Boolean
        Dim success As Boolean = True
        Try
            ' First pass over all pairs before any file is touched: a missing source, a
            ' destination that Valid rejects (for example one without an extension) or a parent
            ' folder that cannot be created ends the whole batch with False.
            For i = 0 To source.Count - 1
                If System.IO.File.Exists(source(i)) = False OrElse Valid(destination(i)) = False Then Return False
                ' Dir.Create receives the destination file path, and because that path passes
                ' Valid, Dir.Create works on its parent folder, the one needed here.
                If System.IO.Directory.Exists(System.IO.Directory.GetParent(destination(i)).FullName) = False AndAlso
                    Dir.Create(destination(i)) = False Then Return False
            Next
            Dim tmpFilePath As String = String.Empty
            For i = 0 To source.Count - 1
                Try
                    Dim destinationFileExists As Boolean = System.IO.File.Exists(destination(i))

                    If destinationFileExists Then
                        If overwriteFiles = True Then
                            ' An existing destination is moved to a fresh temp path rather than
                            ' deleted, so the rollback in the Catch can put it back.
                            tmpFilePath = MELVANIA.IO.Path.GetTempFilePath()
                            System.IO.File.Move(destination(i), tmpFilePath)
                        End If
                    End If

                    ' With overwriteFiles False an existing destination is skipped and still
                    ' counts as success.
                    If destinationFileExists = False OrElse overwriteFiles = True Then
                        System.IO.File.Copy(source(i), destination(i), overwriteFiles)
                        ' Once the copy has succeeded, the original that was moved aside is
                        ' discarded.
                        MELVANIA.IO.File.TryDelete(tmpFilePath, True)
                    End If
                Catch ex As Exception
                    Logger.Log(String.Format("Copying ""{0}"" to ""{1}"" failed.", source(i), destination(i)), ex, LogLevel.Error)
                    If success Then success = False
                    ' Rollback: when an original was moved aside, any partial destination is
                    ' removed and the original is moved back, so a failed copy leaves the
                    ' destination as it was.
                    If Not String.IsNullOrEmpty(tmpFilePath) AndAlso System.IO.File.Exists(tmpFilePath) Then
                        If System.IO.File.Exists(destination(i)) Then System.IO.File.Delete(destination(i))
                        System.IO.File.Move(tmpFilePath, destination(i))
                    End If
                Finally
                    ' Cleared for every pair so a later pair's rollback cannot restore an earlier
                    ' pair's temp file.
                    tmpFilePath = String.Empty
                End Try
            Next
        Catch ex As Exception
            ' Errors from the validation pass, or errors thrown during a rollback, land here and
            ' return False without logging.
            Return False
        End Try
        Return success
    End Function

    Public Shared Function Copy(ByVal source As String, ByVal destination As String, Optional ByVal overwriteFiles As Boolean = True) As Boolean
        Return Copy(New List(Of String)({source}), New List(Of String)({destination}), overwriteFiles)
    End Function

    <Obsolete("abc 09.02.2018: Use MELVANIA.IO.File.GetFileSize()")>
    Public Shared Function SizeOf(ByVal path As String) As Long
        Return MELVANIA.IO.File.GetFileSize(path)
    End Function

    Public Shared Function Valid(ByVal path As String) As Boolean
        If String.IsNullOrWhiteSpace(path) Then Return False
        Try
            Dim fileName As String = String.Empty
            fileName = System.IO.Path.GetFileNameWithoutExtension(path)
            Dim fileExt As String = String.Empty
            fileExt = System.IO.Path.GetExtension(path)
            ' Needs both a name and an extension: "C:\data\report.pdf" passes, while
            ' "C:\data\report" and "C:\data\.pdf" fail, which lets the helpers in this namespace
            ' tell file paths from folder paths.
            If String.IsNullOrEmpty(fileName) OrElse String.IsNullOrEmpty(fileExt) Then Return False
            ' Only the name and the extension are checked for invalid characters, and the folder
            ' part of the path is not inspected.
            If fileName.IndexOfAny(System.IO.Path.GetInvalidFileNameChars) <> -1 OrElse fileExt.IndexOfAny(System.IO.Path.GetInvalidFileNameChars) <> -1 Then Return False
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    <Obsolete("abc 24.08.2017: Will be removed soon. Use MELVANIA.IO.File.ReadFile instead!")>
    Public Shared Function Read(ByVal fp As String) As Global.System.IO.Stream
        Dim s As Global.System.IO.Stream = Nothing
        ' The whole file is read into memory, and a Nothing result from ReadBytes is returned as
        ' Nothing instead of a stream.
        Dim bytes() As Byte = ReadBytes(fp)
        If bytes Is Nothing Then Return s
        s = New Global.System.IO.MemoryStream(bytes)
        If s IsNot Nothing AndAlso s.Position <> 0 Then s.Position = 0
        Return s
    End Function

    Private Shared Function PreWrite(ByVal fp As String) As Boolean
        ' AndAlso means no delete is attempted when folder creation fails, and a failed delete
        ' makes the caller's write abort.
        Return ValidatePath(fp) AndAlso MELVANIA.IO.File.TryDelete(fp, True)
    End Function

    Private Shared Function ValidatePath(fp As String) As Boolean
        ' Whitespace-only paths are rejected just like empty ones.
        If String.IsNullOrEmpty(fp) OrElse String.IsNullOrEmpty(fp.Trim) Then Return False

        ValidatePath = True

        ' The FileInfo is built outside the Try, so a path .NET rejects throws to the caller
        ' instead of returning False.
        Dim fi As New FileInfo(fp)
        Try
            If Not fi.Directory.Exists Then fi.Directory.Create
        Catch ex As Exception
            ValidatePath = False
        End Try
        Return ValidatePath

    End Function

    <Obsolete("abc 24.08.2017: Will be removed soon. Use MELVANIA.IO.File.WriteStream instead!")>
    Public Shared Function WriteBytes(ByVal bytes() As Byte, ByVal fp As String) As Boolean
        ' PreWrite runs before bytes is checked, so with a null array any existing file is still
        ' deleted before False is returned.
        If Not PreWrite(fp) Then Return False
        WriteBytes = True
        Try
            If bytes IsNot Nothing Then
                System.IO.File.WriteAllBytes(fp, bytes)
            Else
                WriteBytes = False
            End If
        Catch ex As Exception
            WriteBytes = False
        End Try
        Return WriteBytes
    End Function

    <Obsolete("abc 24.08.2017: Will be removed soon. Use MELVANIA.IO.File.WriteStream instead!")>
    Public Shared Function WriteStream(ByVal s As Global.System.IO.Stream, ByVal fp As String) As Boolean
        ' Copies from the stream's current position, and FileMode.Create truncates an existing
        ' file. A null stream or a caught exception leaves the function without a Return, which
        ' yields the Boolean default False.
        If s IsNot Nothing Then
            Try
                Using fs = New FileStream(fp, FileMode.Create, FileAccess.Write)
                    s.CopyTo(fs)
                End Using
                Return True
            Catch ex As Exception
                MELVANIA.Diagnostics.Logging.Logger.Log(ex)
            End Try
        End If
    End Function
End Class
End Namespace
