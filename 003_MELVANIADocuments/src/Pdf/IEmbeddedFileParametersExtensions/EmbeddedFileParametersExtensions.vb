' Fills Created and Modified from the file system timestamps of a file's path; the IFile overload
' gets the path with GetPath and delegates to the string overload.
Imports System.Runtime.CompilerServices
Imports MELVANIA.Diagnostics.Logging.ExceptionExtensions
Imports MELVANIA.IO.File

Namespace Pdf.IEmbeddedFileParametersExtensions
Public Module EmbeddedFileParametersExtensions

    ''' <summary>
    '''     Updates the specified <paramref name="fileParameters" /> for the specified file.
    ''' </summary>
    <Extension>
    Public Function UpdateFileParameters(fileParameters As IEmbeddedFileParameters, path As String) As Boolean

        If System.IO.File.Exists(path) Then

            Try

                Dim fileInfo As New System.IO.FileInfo(path)

                fileParameters.Created = fileInfo.CreationTime

                fileParameters.Modified = fileInfo.LastWriteTime

                Return True

            Catch ex As Exception

                ' After a logged failure, or when no file exists at the path, the function ends
                ' without a Return and yields False; Created may already be set if the failure
                ' came after it.
                ex.Log()

            End Try

        End If

    End Function

    ''' <summary>
    '''     Updates the specified <paramref name="fileParameters" /> for the specified file.
    ''' </summary>
    <Extension>
    Public Function UpdateFileParameters(fileParameters As IEmbeddedFileParameters, file As MELVANIA.IO.IFile) As Boolean

        If file Is Nothing Then Return Nothing

        Return fileParameters.UpdateFileParameters(GetPath(file))

    End Function

End Module
End Namespace
