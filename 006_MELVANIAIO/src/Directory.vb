' Finds the folder that contains a file and copies a directory tree recursively. Path strings and
' IFile inputs both lead to the FileInfo-based parent lookup. The two-argument Copy overloads set
' overwrite to True, and the string overloads wrap their paths in DirectoryInfo. Every overload
' ends in the DirectoryInfo worker, which copies the files of one level first and then recurses
' into each subfolder.
Imports System.IO

Imports MELVANIA.IO.Interfaces

''' <summary>
''' Directory class 
''' </summary>
Public Class Directory

    Public Shared Function GetParentByFilePath(path As String) As String
        ' A null or empty path returns an empty string, because the FileInfo constructor would
        ' throw on that input.
        If String.IsNullOrEmpty(path) Then Return String.Empty
        Return New System.IO.FileInfo(path).DirectoryName
    End Function

    Public Shared Function GetParent([file] As IFile) As String
        Return GetParentByFilePath(Global.MELVANIA.IO.File.GetPath([file]))
    End Function

    Public Shared Sub Copy(source As String, target As String)
        Copy(source, target, True)
    End Sub

    Public Shared Sub Copy(source As String, target As String, overwrite As Boolean)
        Dim sourceDirectory As New DirectoryInfo(source)
        Dim targetDirectory As New DirectoryInfo(target)

        Copy(sourceDirectory, targetDirectory, overwrite)
    End Sub

    Public Shared Sub Copy(source As DirectoryInfo, target As DirectoryInfo)
        Copy(source, target, True)
    End Sub

    Public Shared Sub Copy(source As DirectoryInfo, target As DirectoryInfo, overwrite As Boolean)
        ' CreateDirectory has no effect when the folder already exists, so copying into an
        ' existing tree merges into it.
        System.IO.Directory.CreateDirectory(target.FullName)

        For Each currentFile As FileInfo In source.GetFiles()
            Dim fileTarget As String = System.IO.Path.Combine(target.FullName, currentFile.Name)
            If overwrite Then
                currentFile.CopyTo(fileTarget, overwrite)
            Else
                ' Without overwrite, existing target files are left as they are, because a plain
                ' CopyTo would throw on them.
                If Not System.IO.File.Exists(fileTarget) Then
                    currentFile.CopyTo(fileTarget)
                End If
            End If
        Next

        For Each currentDir As DirectoryInfo In source.GetDirectories()
            ' CreateSubdirectory also accepts a folder that already exists, and the recursive call
            ' then repeats the file pass inside it.
            Dim subDirectory As DirectoryInfo = target.CreateSubdirectory(currentDir.Name)
            Copy(currentDir, subDirectory, overwrite)
        Next
    End Sub

End Class
